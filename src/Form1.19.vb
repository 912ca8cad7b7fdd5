' Declares the Win32 entry points and access-mask constants that Form1 uses to reach native
' services: kernel32 for named mutexes, handle closing, logical drive listing, opening device
' handles, sending device control codes and raw memory copies, and advapi32 for opening, querying
' and closing registry keys. Handles returned by CreateMutex and CreateFile are released with
' CloseHandle, and keys opened by RegOpenKeyEx are released with RegCloseKey.
Imports System.Data.OleDb
Imports System.Threading
Imports System.Management

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

	Private Declare Function CreateMutex Lib "kernel32"  Alias "CreateMutexA"(ByVal lpMutexAttributes As Integer, ByVal bInitialOwner As Integer, ByVal lpName As String) As Integer
	Private Declare Function CloseHandle Lib "kernel32"(ByVal hObject As Integer) As Integer
	
	

'--------------------------------------------


Private Const AppVer As String = "spec_1_2"

''' <summary>
''' A zero result means success, and the opened key handle is written back through the ByRef
''' phkResult.
''' </summary>
Private Declare Function RegOpenKeyEx Lib "advapi32.dll"   Alias "RegOpenKeyExA"( _
         ByVal hKey As Integer, _
         ByVal lpSubKey As String, _
         ByVal ulOptions As Integer, _
         ByVal samDesired As Integer, _
         ByRef phkResult As Integer) As Integer

Private Declare Function RegQueryValueEx Lib "advapi32.dll"   Alias "RegQueryValueExA"( _
     ByVal hKey As Long, _
     ByVal lpValueName As String, _
     ByVal lpReserved As Long, _
     ByVal lpType As Long, _
     ByVal lpData As Long, _
     ByVal lpcbData As Long) As Long

Private Declare Function RegCloseKey Lib "advapi32.dll"( _
     ByVal hKey As Integer) As Integer


''' <summary>
''' Each right is a distinct single bit, so they combine with Or; for example, KEY_QUERY_VALUE Or
''' KEY_ENUMERATE_SUB_KEYS gives &amp;H9.
''' </summary>
Private Const KEY_QUERY_VALUE As Short = &H1
Private Const KEY_SET_VALUE As Short = &H2
Private Const KEY_CREATE_SUB_KEY As Short = &H4
Private Const KEY_ENUMERATE_SUB_KEYS As Short = &H8
Private Const KEY_NOTIFY As Short = &H10
Private Const KEY_CREATE_LINK As Short = &H20
Private Const KEY_ALL_ACCESS As Boolean = ((STANDARD_RIGHTS_ALL Or KEY_QUERY_VALUE Or KEY_SET_VALUE Or KEY_CREATE_SUB_KEY Or KEY_ENUMERATE_SUB_KEYS Or KEY_NOTIFY Or KEY_CREATE_LINK) And (Not SYNCHRONIZE))


  ''' <summary>
  ''' Because lpBuffer is an Integer, the caller passes a buffer address; the W alias fills it with
  ''' null-separated UTF-16 drive roots.
  ''' </summary>
  Private Declare Function GetLogicalDriveStrings Lib "kernel32" _
        Alias "GetLogicalDriveStringsW" (ByVal nBufferLength As Integer _
        , ByVal lpBuffer As Integer) As Integer


    ''' <summary>
    ''' lpBytesReturned receives how many bytes the device wrote to the output buffer.
    ''' </summary>
    Private Declare Function DeviceIoControl Lib "kernel32" _
         (ByVal hDevice As Integer, _
         ByVal dwIoControlCode As Integer, _
         ByRef lpInBuffer As Long, _
         ByVal nInBufferSize As Integer, _
         ByRef lpOutBuffer As Long, _
         ByVal nOutBufferSize As Integer, _
         ByRef lpBytesReturned As Integer, _
         ByRef lpOverlapped As Long) As Integer

    ''' <summary>
    ''' lpFileName is an Integer, so the caller passes the address of a UTF-16 path; failure returns
    ''' -1.
    ''' </summary>
    Private Declare Function CreateFile Lib "kernel32" _
         Alias "CreateFileW" (ByVal lpFileName As Integer, _
         ByVal dwDesiredAccess As Integer, _
         ByVal dwShareMode As Integer, _
         ByRef lpSecurityAttributes As Long, _
         ByVal dwCreationDisposition As Integer, _
         ByVal dwFlagsAndAttributes As Integer, _
         ByVal hTemplateFile As Integer) As Integer

''' <summary>
''' RtlMoveMemory copies Length bytes from Source to Destination, even when the two regions overlap.
''' </summary>
Private Declare Sub CopyMemory Lib "kernel32" _
          Alias "RtlMoveMemory" (ByRef Destination As Long, _
          ByRef Source As Long, _
          ByVal Length As Integer)

End Class
