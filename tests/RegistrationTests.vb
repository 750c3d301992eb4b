''' <summary>
''' Runs the registration path on Ui's single UI thread. StartUnregistered shows SplashScreen1 and
''' waits for Dialog1. Dialog1's OK opens zhuce without the main window, and closing zhuce then
''' disposes the splash because MDIParent1 is not visible; Cancel disposes it at once. zhuce shows
''' zhucexinxi's jiqima in TextBox2. Label4 has no PerformClick, so it is clicked through Control's
''' protected OnClick by reflection, after the clipboard is preset to "-" so that a copy shows. A
''' wrong code and an empty code each raise "注册码错误", store no passID under PassKey and leave zhuce
''' open.
''' </summary>
Public Class RegistrationTests

    <Fact>
    Public Sub Dialog1RegisterOpensZhuceAndClosingItUnregisteredEndsTheProgram()
        Ui.Run(
            Sub()
                Dim splash = Ui.StartUnregistered()
                App.My.Forms.Dialog1.OK_Button.PerformClick()
                Assert.True(App.My.Forms.zhuce.Visible)
                Assert.False(App.My.Forms.MDIParent1.Visible)
                App.My.Forms.zhuce.Close()
                Assert.True(splash.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub DecliningInDialog1EndsTheProgram()
        Ui.Run(
            Sub()
                Dim splash = Ui.StartUnregistered()
                App.My.Forms.Dialog1.Cancel_Button.PerformClick()
                Assert.True(splash.IsDisposed)
                Assert.False(App.My.Forms.zhuce.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ZhuceShowsTheMachineCode()
        Ui.Run(
            Sub()
                App.My.Forms.zhuce.Show()
                Assert.Equal(New App.zhucexinxi().jiqima(), App.My.Forms.zhuce.TextBox2.Text)
                Assert.NotEqual("", App.My.Forms.zhuce.TextBox2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Label4CopiesTheMachineCode()
        Ui.Run(
            Sub()
                Dim zhuce = App.My.Forms.zhuce
                zhuce.Show()
                Clipboard.SetText("-")
                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(zhuce.Label4, {EventArgs.Empty})
                Assert.Equal(zhuce.TextBox2.Text, Clipboard.GetText())
            End Sub)
    End Sub

    <Fact>
    Public Sub AWrongOrEmptyCodeIsRefusedAndNothingStored()
        Ui.Run(
            Sub()
                Dim zhuce = App.My.Forms.zhuce
                zhuce.Show()
                For Each code In {"不是注册码", ""}
                    zhuce.TextBox3.Text = code
                    zhuce.Button1.PerformClick()
                Next
                Assert.Equal({"注册码错误", "注册码错误"}, Ui.Messages)
                Assert.Null(Registry.GetValue(Ui.PassKey, "passID", Nothing))
                Assert.False(App.My.Forms.MDIParent1.Visible)
                Assert.True(zhuce.Visible)
            End Sub)
    End Sub
End Class
