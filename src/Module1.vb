Option Strict Off
Option Explicit On

Module Module1
    Public s_newver As String
    Public sdir_ As String
    ''' <summary>
    ''' These three start as empty strings, while s_newver and sdir_ stay Nothing until something
    ''' assigns them.
    ''' </summary>
    Public stempdir As String = ""
    Public stempdir_ As String = ""
    Public stempdir_common As String = ""

    Public i_keyform As Short
    Public ibut As Short
    Public ivs As Short
    Public s_os As String
    Public szac As String

    ''' <summary>
    ''' Fills the ByRef structure with processor and memory details from Windows.
    ''' </summary>
    Public Declare Sub GetSystemInfo Lib "kernel32" (ByRef lpSystemInfo As SystemInfo)

    ''' <summary>
    ''' Fields keep the native structure's order and sizes; reordering or retyping one would shift
    ''' every value after it.
    ''' </summary>
    Public Structure SystemInfo
        Dim dwOemId As Integer
        Dim dwPageSize As Integer
        Dim lpMinimumApplicationAddress As Integer
        Dim lpMaximumApplicationAddress As Integer
        Dim dwActiveProcessorMask As Integer
        Dim dwNumberOfProcessors As Integer
        Dim dwProcessorType As Integer
        Dim dwAllocationGranularity As Integer
        Dim dwReserved As Integer
    End Structure

End Module
