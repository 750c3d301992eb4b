<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the tests on one UI thread, as the program runs (Mono's WinForms posts BackgroundWorker's
''' completion to the first UI thread only). Each test starts with the registration check's registry
''' key cleared; afterwards the My.Forms default instances are disposed. Message boxes are closed as
''' they open, and their texts kept in Messages.
''' </summary>
Friend Module Ui
    Friend Const PassKey As String = "HKEY_CURRENT_USER\MyComputerTestKey\Shells\pass"
    Friend ReadOnly Messages As New List(Of String)
    Private ReadOnly bodies As New Concurrent.BlockingCollection(Of Action)

    Sub New()
        Dim uiThread As New Threading.Thread(
            Sub()
                Dim timer As New Timer With {.Interval = 50}
                AddHandler timer.Tick, AddressOf CloseMessageBoxes
                timer.Start()
                For Each body In bodies.GetConsumingEnumerable()
                    body()
                Next
            End Sub)
        uiThread.IsBackground = True
        uiThread.SetApartmentState(Threading.ApartmentState.STA)
        uiThread.Start()
    End Sub

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            Messages.Add(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
            box.Close()
        Next
    End Sub

    Friend Sub Run(ByVal test As Action)
        Dim failure As Exception = Nothing
        Dim done As New Threading.ManualResetEvent(False)
        bodies.Add(
            Sub()
                Registry.CurrentUser.DeleteSubKeyTree("MyComputerTestKey\Shells\pass", False)
                Messages.Clear()
                Try
                    test()
                Catch ex As Exception
                    failure = ex
                Finally
                    With App.My.Forms
                        .SplashScreen1 = Nothing
                        .Dialog1 = Nothing
                        .MDIParent1 = Nothing
                        .zhuce = Nothing
                        .read = Nothing
                    End With
                    done.Set()
                End Try
            End Sub)
        done.WaitOne()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Starts as an unregistered user does: the splash's check opens Dialog1.</summary>
    Friend Function StartUnregistered() As App.SplashScreen1
        Dim splash = App.My.Forms.SplashScreen1
        splash.Show()
        Assert.True(Until(Function() App.My.Forms.Dialog1.Visible))
        Return splash
    End Function

    ''' <summary>Pumps the UI thread's messages until the condition holds; False after ten seconds.</summary>
    Friend Function Until(ByVal condition As Func(Of Boolean)) As Boolean
        Dim deadline = DateTime.Now.AddSeconds(10)
        Do Until condition()
            If DateTime.Now > deadline Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function
End Module
