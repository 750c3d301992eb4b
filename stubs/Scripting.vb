' Stand-in for Scripting, the Windows Scripting Runtime COM interop that zhucexinxi.vb reads the
' drive's volume serial number through; Mono has neither drive letters nor COM. Every drive here
' gives this machine's systemd machine id (its first eight hex digits) in place of a volume serial.
Namespace Scripting

    Public Class FileSystemObject
        Public Function GetDrive(ByVal DriveSpec As String) As Drive
            Return New Drive
        End Function
    End Class

    Public Class Drive
        Public ReadOnly Property SerialNumber As Integer
            Get
                Return Convert.ToInt32(IO.File.ReadAllText("/etc/machine-id").Substring(0, 8), 16)
            End Get
        End Property
    End Class
End Namespace
