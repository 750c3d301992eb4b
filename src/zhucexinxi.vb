''' <summary>
''' Derives two strings from drive C:'s serial number: the machine code, which is that serial in
''' hex, and the registration code, which is the hex hash of that text plus a fixed suffix.
''' </summary>
Public Class zhucexinxi

    Public Function jiqima() As String
        Dim drvName As String
        Dim drv As Scripting.Drive
        Dim fso As New Scripting.FileSystemObject
        drvName = "C:"
        drv = fso.GetDrive(drvName)
        ' For example, a serial of 1234 gives "4D2".
        Return Hex(drv.SerialNumber)
    End Function

    Public Function zhucema() As String
        Dim drvName As String
        Dim drv As Scripting.Drive
        Dim fso As New Scripting.FileSystemObject
        drvName = "C:"
        drv = fso.GetDrive(drvName)
        Dim yuanma As String = Hex(drv.SerialNumber) & "tianao"
        Return Hex(yuanma.GetHashCode)
    End Function
End Class
