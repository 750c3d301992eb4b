' Runs a one-time startup check: the timer started on load compares registry value passID with the
' hash code of zhucema's string, then shows MDIParent1 on a match or Dialog1 otherwise, hiding the
' splash.
Imports Microsoft.Win32
Imports System.Security.Cryptography

Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any command-line text is shown in Label1 with its double quotes removed.
        If Command() <> Nothing Then
            Label1.Text = Command().Replace("""", "")
        End If
        Timer1.Enabled = True

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim hwid As String
        Dim userid As String
        Dim zhucema As New zhucexinxi
        hwid = zhucema.zhucema()
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\MyComputerTestKey\Shells\pass", "passID", Nothing) Is Nothing Then
            Dialog1.Show()
            Me.Hide()

        Else
            userid = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\MyComputerTestKey\Shells\pass", "passID", Nothing)
            Dim a = hwid.GetHashCode
            ' The stored value must equal the hash as decimal text, sign included, such as "-42".
            If a.ToString = userid Then
                MDIParent1.Show()
                Me.Hide()
                MDIParent1.ToolStripMenuItem2.Enabled = False
            Else
                ' Deleting the key makes the next start take the missing-value branch.
                My.Computer.Registry.CurrentUser.DeleteSubKeyTree("MyComputerTestKey\Shells\pass")
                Dialog1.Show()
                Me.Hide()
            End If
        End If

        ' Disabling here stops the check repeating on later ticks.
        Timer1.Enabled = False
    End Sub

    Private Sub MainLayoutPanel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MainLayoutPanel.Paint

    End Sub
End Class
