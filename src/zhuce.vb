''' <summary>
''' A registration form that, on load, shows the machine code from zhucexinxi. On Button1 it checks
''' the typed code against zhucexinxi's expected code, then stores its hash in the registry and
''' opens MDIParent1.
''' </summary>
Public Class zhuce

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        ' Puts the displayed machine code on the clipboard.
        My.Computer.Clipboard.SetText(Me.TextBox2.Text)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim zhucemiyao As New zhucexinxi
        ' The comparison is exact and case-sensitive, and the expected code is recomputed from
        ' drive C: on every click.
        If Me.TextBox3.Text = zhucemiyao.zhucema Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\MyComputerTestKey\Shells\pass", "passID", Me.TextBox3.Text.GetHashCode)
            MsgBox("恭喜您注册成功")
            MDIParent1.Show()
            Me.Hide()
        Else
            MsgBox("注册码错误")
        End If
    End Sub

    Private Sub zhuce_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim zhucemiyao As New zhucexinxi
        TextBox2.Text = zhucemiyao.jiqima
    End Sub
End Class
