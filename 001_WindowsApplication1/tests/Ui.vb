Imports System.Reflection
Imports System.Threading

''' <summary>
''' Drives the program as a user would: every form lives on one UI thread, each test class gets a
''' fresh data folder laid out by the start script, and the modal dialogs and message boxes the
''' program shows are answered here, not by changing the program.
''' </summary>
Public Module Ui
    Private uiThread As Thread
    Private marshal As Control
    ''' <summary>Held here: a timer nothing refers to is collected and stops ticking.</summary>
    Private timer As System.Windows.Forms.Timer
    Private ReadOnly errors As New List(Of Exception)
    ''' <summary>Dialogs whose answer is queued to run once the current timer tick is over.</summary>
    Private ReadOnly answering As New HashSet(Of Form)
    Private ReadOnly seen As New HashSet(Of Form)
    Private ReadOnly answers As New List(Of KeyValuePair(Of String, Action(Of Form)))
    ''' <summary>Dialogs open with no answer queued for them, and since when.</summary>
    Private ReadOnly unanswered As New Dictionary(Of Form, Date)
    ''' <summary>A test's action that did not finish in time; while it runs, the next actions fail at once.</summary>
    Private stuck As IAsyncResult
    ''' <summary>Kept by the UI thread only; Messages gives other threads a copy.</summary>
    Private ReadOnly shown As New List(Of String)

    ''' <summary>The text of every message box shown since the last Reset.</summary>
    Public ReadOnly Property Messages As List(Of String)
        Get
            If uiThread Is Nothing OrElse Not marshal.InvokeRequired Then Return shown
            Dim copy As List(Of String) = Nothing
            Invoke(Sub() copy = New List(Of String)(shown))
            Return copy
        End Get
    End Property

    ''' <summary>The repository's top folder, wherever the tests were built to.</summary>
    Public ReadOnly Property Top As String
        Get
            Return TopOf()
        End Get
    End Property

    Private Function TopOf(<System.Runtime.CompilerServices.CallerFilePath> Optional ByVal source As String = "") As String
        Return Path.GetFullPath(Path.Combine(Path.GetDirectoryName(source), "..", ".."))
    End Function

    ''' <summary>An error of the UI thread, thrown by the test's next Run.</summary>
    Private Sub Fail(ByVal ex As Exception)
        SyncLock errors
            errors.Add(ex)
        End SyncLock
    End Sub

    ''' <summary>Runs the body on the UI thread (started on first use) and waits, a minute at most.</summary>
    Private Sub Invoke(ByVal body As MethodInvoker)
        If uiThread Is Nothing Then
            Dim ready As New ManualResetEventSlim
            uiThread = New Thread(Sub()
                                      AddHandler Application.ThreadException, Sub(s, e) Fail(e.Exception)
                                      marshal = New Control
                                      marshal.CreateControl()
                                      timer = New System.Windows.Forms.Timer With {.Interval = 100}
                                      AddHandler timer.Tick, Sub(s, e)
                                                                 Try
                                                                     AnswerDialogs()
                                                                 Catch ex As Exception
                                                                     Fail(ex)
                                                                 End Try
                                                             End Sub
                                      timer.Start()
                                      ready.Set()
                                      Application.Run()
                                  End Sub)
            uiThread.IsBackground = True
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.Start()
            If Not ready.Wait(60000) Then Throw New TimeoutException("the UI thread did not start")
        End If
        If Not marshal.InvokeRequired Then
            body()
            Return
        End If
        If stuck IsNot Nothing AndAlso Not stuck.AsyncWaitHandle.WaitOne(5000) Then Throw New TimeoutException("the UI thread is still busy with an earlier action")
        stuck = marshal.BeginInvoke(body)
        If Not stuck.AsyncWaitHandle.WaitOne(60000) Then Throw New TimeoutException("the action did not finish within a minute")
        stuck = Nothing
    End Sub

    ''' <summary>
    ''' Runs the action on the UI thread and waits, a minute at most; its exception, or an error the
    ''' UI thread met meanwhile, is thrown here.
    ''' </summary>
    Public Sub Run(ByVal action As Action)
        Dim failure As Exception = Nothing
        Invoke(Sub()
                   Try
                       action()
                   Catch ex As Exception
                       failure = ex
                   End Try
               End Sub)
        SyncLock errors
            If failure Is Nothing AndAlso errors.Count > 0 Then failure = errors(0)
            errors.Clear()
        End SyncLock
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Checks every tenth of a second until done; after the given seconds it fails.</summary>
    Public Sub WaitUntil(ByVal done As Func(Of Boolean), ByVal failure As String, ByVal seconds As Integer)
        Dim ends = Date.Now.AddSeconds(seconds)
        Do Until done()
            If Date.Now > ends Then Throw New TimeoutException(failure)
            Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>Runs the function on the UI thread and returns its value.</summary>
    Public Function [Get](Of T)(ByVal fn As Func(Of T)) As T
        Dim value As T
        Run(Sub() value = fn())
        Return value
    End Function

    ''' <summary>
    ''' Queues the answer for the next modal form whose Name, or message box whose text, contains
    ''' the key. Answers are used once, in order.
    ''' </summary>
    Public Sub Answer(ByVal key As String, ByVal handler As Action(Of Form))
        SyncLock answers
            answers.Add(New KeyValuePair(Of String, Action(Of Form))(key, handler))
        End SyncLock
    End Sub

    ''' <summary>Queues a button press for the next message box whose text contains the key.</summary>
    Public Sub AnswerBox(ByVal key As String, ByVal result As DialogResult)
        Answer(key, Sub(f) f.DialogResult = result)
    End Sub

    Public Sub Reset()
        SyncLock answers
            answers.Clear()
        End SyncLock
        Invoke(Sub()
                   shown.Clear()
                   seen.Clear()
                   unanswered.Clear()
               End Sub)
    End Sub

    Public Function Pending() As Integer
        SyncLock answers
            Return answers.Count
        End SyncLock
    End Function

    Private Function BoxText(ByVal f As Form) As String
        Dim fi = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If fi Is Nothing Then Return Nothing
        Return CStr(fi.GetValue(f))
    End Function

    Private Sub AnswerDialogs()
        Dim forms As New List(Of Form)
        For Each f As Form In Application.OpenForms
            forms.Add(f)
        Next
        seen.RemoveWhere(Function(x) x.IsDisposed OrElse Not x.Visible)
        For Each f In unanswered.Keys.Where(Function(x) Not seen.Contains(x)).ToList()
            unanswered.Remove(f)
        Next
        For i = forms.Count - 1 To 0 Step -1
            Dim f = forms(i)
            If Not f.Modal OrElse Not f.Visible OrElse answering.Contains(f) Then Continue For
            ' A dialog is answered on the tick after the one that first sees it, once its Load is over.
            If seen.Add(f) Then Exit For
            Dim text = BoxText(f)
            Dim key = If(text, f.Name)
            Dim handler As Action(Of Form) = Nothing
            SyncLock answers
                For j = 0 To answers.Count - 1
                    If key.IndexOf(answers(j).Key, StringComparison.OrdinalIgnoreCase) >= 0 Then
                        handler = answers(j).Value
                        answers.RemoveAt(j)
                        Exit For
                    End If
                Next
            End SyncLock
            If text IsNot Nothing Then
                shown.Add(text)
                ' A message box nobody asked for is answered with its first button.
                If handler Is Nothing Then
                    Dim buttons = CType(f.GetType().GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Button())
                    buttons(0).PerformClick()
                End If
            ElseIf handler Is Nothing Then
                ' A dialog that no answer closes (or that its answer left open) fails the test
                ' after ten seconds and is closed, so the test does not wait for ever.
                If Not unanswered.ContainsKey(f) Then unanswered(f) = Date.Now
                If Date.Now - unanswered(f) > TimeSpan.FromSeconds(10) Then
                    unanswered.Remove(f)
                    Fail(New TimeoutException(If(f.Name <> "", f.Name, f.Text) & " was left open: no answer closed it"))
                    f.Close()
                End If
            End If
            ' Run after this Tick returns: the timer does not tick again while its handler runs, so
            ' a dialog the answer opens would wait for ever.
            If handler IsNot Nothing Then
                answering.Add(f)
                f.BeginInvoke(New MethodInvoker(Sub()
                                                    Try
                                                        handler(f)
                                                    Catch ex As Exception
                                                        Fail(ex)
                                                    Finally
                                                        answering.Remove(f)
                                                        seen.Remove(f)
                                                    End Try
                                                End Sub))
            End If
            Exit For
        Next
    End Sub

    ''' <summary>Presses a button as a user would.</summary>
    Public Sub Click(ByVal button As Control)
        CType(button, Object).PerformClick()
    End Sub

    ''' <summary>Presses a key on a control as a user would (its OnKeyDown; call on the UI thread).</summary>
    Public Sub Key(ByVal target As Control, ByVal k As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {New KeyEventArgs(k)})
    End Sub

    ''' <summary>Finds a control by name anywhere on a form.</summary>
    Public Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return CType(parent.Controls.Find(name, True)(0), T)
    End Function
End Module
