''' <summary>
''' The main window is behind the registration check: these tests open it directly, as read.vb
''' reaches it, and never register.
''' </summary>
Public Class MainWindowTests

    ''' <summary>Words the speech stand-in has written to standard output.</summary>
    Private Shared Function Spoken(ByVal output As IO.StringWriter) As String()
        ' Each Console.WriteLine ends with NewLine, so "one" & NewLine & "two" & NewLine splits to
        ' {"one", "two"}; the empty piece after the last NewLine is dropped.
        Return output.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>Shows the main window with a text to read, catching what is spoken.</summary>
    Private Shared Function ShowWithText(ByVal text As String) As IO.StringWriter
        Dim output As New IO.StringWriter
        ' Redirected before reading starts so every word the voice writes lands in this writer.
        Console.SetOut(output)
        App.My.Forms.MDIParent1.Show()
        ' Set after Show because Show runs Load, which may fill TextBox1 from
        ' SplashScreen1.Label1.
        App.My.Forms.MDIParent1.TextBox1.Text = text
        Return output
    End Function

    <Fact>
    Public Sub ReadingSpeaksTheTextThenResets()
        Ui.Run(
            Sub()
                Dim output = ShowWithText("one two three")
                Dim main = App.My.Forms.MDIParent1
                main.readToolStripMenuItem.PerformClick()
                Assert.Equal(1, main.readingState)
                Assert.Same(main.ToolStripButton2.Image, main.ToolStripButton1.Image)
                Assert.False(main.readToolStripMenuItem.Enabled)
                Assert.False(main.ToolStripComboBox1.Enabled)
                Assert.True(main.暂停ToolStripMenuItem.Enabled)
                ' Until pumps messages so the worker's completion, posted to this UI thread, can
                ' run and set readingState back to 0.
                Assert.True(Ui.Until(Function() main.readingState = 0))
                Assert.Equal({"one", "two", "three"}, Spoken(output))
                Assert.Equal({"已经阅读完"}, Ui.Messages)
                ' Once reading ends, the button shows ToolStripButton4's image, the same one it
                ' shows when paused.
                Assert.Same(main.ToolStripButton4.Image, main.ToolStripButton1.Image)
                Assert.True(main.readToolStripMenuItem.Enabled)
                Assert.True(main.ToolStripComboBox1.Enabled)
                Assert.False(main.暂停ToolStripMenuItem.Enabled)

                ' The speech engine fails: its error is shown, not "已经阅读完", and reading can start again.
                Ui.Messages.Clear()
                ' Disposing the writer makes the voice's next Console.WriteLine throw, so this
                ' second reading fails inside the worker.
                output.Dispose()
                main.readToolStripMenuItem.PerformClick()
                Assert.True(Ui.Until(Function() main.readingState = 0))
                ' Restores a usable output so later writes to Console do not throw.
                Console.SetOut(New IO.StringWriter)
                Assert.DoesNotContain("已经阅读完", Ui.Messages)
                Assert.Single(Ui.Messages)
                Assert.True(main.readToolStripMenuItem.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub PausingHoldsTheSpeechAndResumingFinishesIt()
        Ui.Run(
            Sub()
                Dim output = ShowWithText("one two three four")
                Dim main = App.My.Forms.MDIParent1
                ' With readingState at 0, this button starts reading just as the read item does.
                main.ToolStripButton1.PerformClick()
                ' Waits for the first word so the pause lands in the middle of the text.
                Assert.True(Ui.Until(Function() Spoken(output).Length > 0))
                main.暂停ToolStripMenuItem.PerformClick()
                Assert.Equal(2, main.readingState)
                Assert.Same(main.ToolStripButton4.Image, main.ToolStripButton1.Image)
                ' Counts the words spoken so far; after a one-second wait with messages pumped,
                ' the count must not grow, since Pause holds the voice between words.
                Dim held = Spoken(output).Length
                Dim resumeAt = DateTime.Now.AddSeconds(1)
                Ui.Until(Function() DateTime.Now > resumeAt)
                Assert.Equal(held, Spoken(output).Length)
                Assert.Equal(2, main.readingState)
                main.ToolStripButton1.PerformClick()
                Assert.Equal(1, main.readingState)
                Assert.Same(main.ToolStripButton2.Image, main.ToolStripButton1.Image)
                Assert.True(Ui.Until(Function() main.readingState = 0))
                Assert.Equal({"one", "two", "three", "four"}, Spoken(output))
            End Sub)
    End Sub

    <Fact>
    Public Sub TheChosenSpeedIsTheVoicesRate()
        Ui.Run(
            Sub()
                Dim main = App.My.Forms.MDIParent1
                main.Show()
                Assert.Equal("0", main.ToolStripComboBox1.SelectedItem)
                ' Selecting raises SelectedIndexChanged, whose handler converts "5" to the voice's
                ' Integer rate.
                main.ToolStripComboBox1.SelectedItem = "5"
                Assert.Equal(5, App.My.Forms.read.MyVoice.Rate)
            End Sub)
    End Sub

    <Fact>
    Public Sub AFileNamedOnTheCommandLineFillsTheText()
        Ui.Run(
            Sub()
                Dim path = IO.Path.GetTempFileName()
                IO.File.WriteAllText(path, "要朗读的文本" & vbCrLf & "第二行", Text.Encoding.Default)
                ' Label1 is where the main window's Load looks for a file to open; Show runs Load,
                ' which reads the file with the system's default encoding.
                App.My.Forms.SplashScreen1.Label1.Text = path
                App.My.Forms.MDIParent1.Show()
                Assert.Equal("要朗读的文本" & vbCrLf & "第二行", App.My.Forms.MDIParent1.TextBox1.Text)
                IO.File.Delete(path)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheRegisterMenuOpensZhuce()
        Ui.Run(
            Sub()
                App.My.Forms.MDIParent1.Show()
                App.My.Forms.MDIParent1.ToolStripMenuItem2.PerformClick()
                Assert.True(App.My.Forms.zhuce.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowEndsTheProgram()
        Ui.Run(
            Sub()
                Dim splash = App.My.Forms.SplashScreen1
                App.My.Forms.MDIParent1.Show()
                App.My.Forms.MDIParent1.Close()
                ' Closing the main window closes SplashScreen1, whose form is then disposed.
                Assert.True(splash.IsDisposed)
            End Sub)
    End Sub
End Class
