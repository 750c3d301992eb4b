''' <summary>
''' Holds the text to read and drives the speech in read. Starting copies the text there, runs
''' read's BackgroundWorker and sets readingState to 1. After that, ToolStripButton1 or
''' 暂停ToolStripMenuItem switch between paused (2) and reading (1). ToolStripButton1 borrows
''' ToolStripButton2's or ToolStripButton4's image to show the state. Closing this window closes
''' SplashScreen1.
''' </summary>
Public Class MDIParent1

    ''' <summary>
    ''' 朗读状态：0 空闲，1 正在朗读，2 已暂停。read.vb 读完后把它置回 0。
    ''' </summary>
    Public readingState As Integer

    ''' <summary>
    ''' SplashScreen1 把命令行（去掉引号）留在它隐藏的 Label1 里：那是要打开的文本文件。
    ''' </summary>
    Private Sub MDIParent1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the item raises SelectedIndexChanged, so read's voice starts at rate 0.
        ToolStripComboBox1.SelectedItem = "0"
        If SplashScreen1.Label1.Text <> "" Then
            TextBox1.Text = System.IO.File.ReadAllText(SplashScreen1.Label1.Text, System.Text.Encoding.Default)
        End If
    End Sub

    Private Sub readToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles readToolStripMenuItem.Click
        read.TextBox1.Text = TextBox1.Text
        ' The text is copied first because the worker reads read.TextBox1. RunWorkerAsync on a
        ' busy worker throws, so starting stays disabled until reading ends.
        read.BackgroundWorker1.RunWorkerAsync()
        readingState = 1
        ToolStripButton1.Image = ToolStripButton2.Image
        readToolStripMenuItem.Enabled = False
        暂停ToolStripMenuItem.Enabled = True
        ToolStripComboBox1.Enabled = False
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click, 暂停ToolStripMenuItem.Click
        ' Example: a click while reading (1) pauses and sets 2, and the next click resumes and
        ' sets 1; at 0 it starts reading.
        Select Case readingState
            Case 0
                readToolStripMenuItem_Click(sender, e)
            Case 1
                read.myvoicepause()
                readingState = 2
                ToolStripButton1.Image = ToolStripButton4.Image
            Case 2
                read.myvoiceresume()
                readingState = 1
                ToolStripButton1.Image = ToolStripButton2.Image
        End Select
    End Sub

    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        ' The selected string, say "5", is converted to the Integer 5; the combo is disabled while
        ' reading, so it changes the rate only between readings.
        read.MyVoice.Rate = ToolStripComboBox1.SelectedItem
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        zhuce.Show()
    End Sub

    ''' <summary>
    ''' SplashScreen1 是启动窗体，只是隐藏着：关掉它，程序才结束。
    ''' </summary>
    Private Sub MDIParent1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        SplashScreen1.Close()
    End Sub
End Class
