''' <summary>
''' Starts the program through its own Sub Main on a thread of its own, and runs a test's steps on
''' that thread with the form the program opened (its default instance). The saved terms are kept
''' in the test's folder rather than beside the test host. Dialogs that the steps open are answered
''' in turn by the replies: a String names the button to click, after the text before a "|" is
''' typed into the dialog's focused box; an Action runs once an extraction is under way.
''' </summary>
Module Harness
    Public ReadOnly Here As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>The titles of the dialogs answered in the last start, in turn.</summary>
    Public ReadOnly Titles As New List(Of String)

    Sub OnForm(steps As Action(Of Main), ParamArray replies As Object())
        Titles.Clear()
        Dim shown As New ManualResetEvent(False)
        Dim app As Main = Nothing
        Dim t As New Thread(Sub()
                                app = Windows_Extract_Lines.My.MyProject.Forms.Main
                                app.chkFile1 = Path.Combine(Here, "chkfile1.txt")
                                app.chkFile2 = Path.Combine(Here, "chkfile2.txt")
                                AddHandler app.Shown, Sub() shown.Set()
                                Windows_Extract_Lines.My.MyApplication.Main(New String() {})
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Assert.True(shown.WaitOne(30000), "the program's form did not open")
        Dim queue As New Queue(Of Object)(replies)
        Dim unexpected As New List(Of String)
        Dim finished As Boolean = False
        Dim answerer As New Thread(Sub()
                                       Do Until finished
                                           app.Invoke(Sub() Answer(app, queue, unexpected))
                                           Thread.Sleep(10)
                                       Loop
                                   End Sub)
        answerer.Start()
        Try
            app.Invoke(Sub() steps(app))
        Finally
            finished = True
            answerer.Join()
            app.Invoke(Sub() app.Close())
        End Try
        Assert.Empty(unexpected)
        Assert.Empty(queue)
    End Sub

    ''' <summary>
    ''' Runs while the program waits on a dialog or lets events through during an extraction.
    ''' </summary>
    Private Sub Answer(m As Main, queue As Queue(Of Object), unexpected As List(Of String))
        Dim dlg = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f IsNot m AndAlso f.Visible)
        If queue.Count > 0 AndAlso TypeOf queue.Peek() Is Action(Of Main) Then
            If m.Button13.Enabled Then CType(queue.Dequeue(), Action(Of Main))(m)
        ElseIf dlg Is Nothing Then
        ElseIf queue.Count = 0 Then
            unexpected.Add(dlg.Text)
            dlg.Close()
        Else
            Dim reply() As String = CStr(queue.Dequeue()).Split("|"c)
            Titles.Add(dlg.Text)
            Try
                If reply.Length > 1 Then dlg.ActiveControl.Text = reply(0)
                dlg.Controls.OfType(Of Button).First(Function(b) b.Text = reply.Last).PerformClick()
            Catch ex As InvalidOperationException
                unexpected.Add(dlg.Text & ": no " & reply.Last)
                dlg.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Sends a key to the control as if it were pressed there.
    ''' </summary>
    Sub Press(c As Control, key As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New KeyEventArgs(key)})
    End Sub
End Module
