Imports System.ComponentModel
Partial Public Class read
    Public MyVoice As SpeechLib.SpVoice = New SpeechLib.SpVoiceClass()
    Sub New()

        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。

    End Sub
    ''' <summary>
    ''' Speak blocks this worker thread until the whole text is read, so RunWorkerCompleted fires
    ''' only after reading ends. An error is passed on to it as e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            MyVoice.Speak(TextBox1.Text)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Public Sub myvoicepause()
        Try
            MyVoice.Pause()
        Catch ex As Exception

        End Try

    End Sub
    Public Sub myvoiceresume()
        Try
            MyVoice.Resume()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' After a failed read this shows DoWork's error in place of 已经阅读完, and still re-enables
    ''' the reading controls.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            MsgBox(If(e.Error Is Nothing, "已经阅读完", e.Error.Message))
            MDIParent1.readingState = 0
            MDIParent1.ToolStripButton1.Image = MDIParent1.ToolStripButton4.Image
            MDIParent1.readToolStripMenuItem.Enabled = True
            MDIParent1.暂停ToolStripMenuItem.Enabled = False
            MDIParent1.ToolStripComboBox1.Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
