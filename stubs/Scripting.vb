' Stand-in for the Scripting runtime (COM scrrun.dll: FileSystemObject, Drive), absent under Mono.
' Only the members that Spec calls, answered from System.IO.
Namespace Global.Scripting

    Public Class FileSystemObject
        Public Function GetDriveName(ByVal Path As String) As String
            Return System.IO.Path.GetPathRoot(System.IO.Path.GetFullPath(Path)).TrimEnd("\"c, "/"c)
        End Function

        Public Function GetDrive(ByVal DriveSpec As String) As Drive
            Return New Drive(New System.IO.DriveInfo(If(DriveSpec = "", "/", DriveSpec)))
        End Function
    End Class

    Public Class Drive
        Private ReadOnly info As System.IO.DriveInfo

        Friend Sub New(ByVal info As System.IO.DriveInfo)
            Me.info = info
        End Sub

        Public ReadOnly Property TotalSize() As Object
            Get
                Return CDec(info.TotalSize)
            End Get
        End Property

        ''' <summary>The volume's serial number; System.IO does not give one, so a number made from the volume's name and size.</summary>
        Public ReadOnly Property SerialNumber() As Integer
            Get
                Return (info.Name & info.TotalSize).GetHashCode()
            End Get
        End Property
    End Class
End Namespace
