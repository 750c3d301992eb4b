''' <summary>
''' Asks an unregistered user whether to register: OK hands over to zhuce and closes this dialog,
''' while Cancel closes SplashScreen1 and so ends the program.
''' </summary>
Public Class Dialog1

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Attached before Show so that zhuce closing, registered or not, is still seen after this
        ' dialog is gone.
        AddHandler zhuce.FormClosed, AddressOf zhuce_FormClosed
        zhuce.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' SplashScreen1 是启动窗体，只是隐藏着：关掉它，程序才结束。
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        SplashScreen1.Close()
    End Sub

    ''' <summary>
    ''' 注册成功时 zhuce 只是隐藏自己并打开主窗口；没有主窗口就关掉了 zhuce，说明没有注册，结束程序。
    ''' </summary>
    Private Sub zhuce_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        If Not MDIParent1.Visible Then SplashScreen1.Close()
    End Sub
End Class
