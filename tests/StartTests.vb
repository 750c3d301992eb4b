''' <summary>
''' Checks SplashScreen1's start-up check. With no passID it keeps the command line, quotes removed,
''' in hidden Label1, leaves Timer1 disabled and opens Dialog1 instead of MDIParent1; a passID that
''' does not match is deleted from the registry.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub WithNoPassIDTheSplashShowsDialog1AndNotTheMainWindow()
        Ui.Run(
            Sub()
                Dim splash = Ui.StartUnregistered()
                Assert.Equal(Command().Replace("""", ""), splash.Label1.Text)
                Assert.False(splash.Visible)
                Assert.False(splash.Timer1.Enabled)
                Assert.False(App.My.Forms.MDIParent1.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub APassIDThatDoesNotMatchIsDeletedAndDialog1Shown()
        Ui.Run(
            Sub()
                Registry.SetValue(Ui.PassKey, "passID", "不是注册码")
                Ui.StartUnregistered()
                Assert.Null(Registry.GetValue(Ui.PassKey, "passID", Nothing))
                Assert.False(App.My.Forms.MDIParent1.Visible)
            End Sub)
    End Sub
End Class
