Imports System.Linq
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit
Imports App = FootTickleSelector.My.MyProject

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test as a user meets the program: on the UI thread, with new default forms (My.Forms),
''' and with the message boxes and windows that come up answered in turn by the test.
''' </summary>
Friend Class Ui
    Friend ReadOnly Messages As New List(Of String)
    Private ReadOnly replies As New Queue(Of MsgBoxResult)
    Private ReadOnly windows As New List(Of KeyValuePair(Of String, Action(Of Form)))
    Private WithEvents poll As New System.Windows.Forms.Timer With {.Interval = 20}

    ''' <summary>
    ''' One UI thread for every test, as the program has one: Mono's Windows Forms hands work from
    ''' other threads (the speech worker's end) to the first thread that asked for it.
    ''' </summary>
    Private Shared ReadOnly work As New Concurrent.BlockingCollection(Of Action)
    Private Shared ReadOnly uiThread As Thread = StartUiThread()

    ''' <summary>What the program's handlers threw inside the message loop, where Windows Forms catches it.</summary>
    Private Shared ReadOnly thrown As New List(Of Exception)

    Private Shared Function StartUiThread() As Thread
        Dim thread As New Thread(Sub()
                                     AddHandler Application.ThreadException, Sub(sender, e) thrown.Add(e.Exception)
                                     For Each action In work.GetConsumingEnumerable()
                                         action()
                                     Next
                                 End Sub) With {.IsBackground = True}
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        Return thread
    End Function

    ''' <summary>Runs a test's body on the UI thread; the windows it opens are gone after it.</summary>
    Friend Shared Sub Run(body As Action(Of Ui))
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim
            work.Add(Sub()
                         Dim ui As New Ui
                         Try
                             thrown.Clear()
                             ui.poll.Start()
                             body(ui)
                             If thrown.Count > 0 Then Throw thrown(0)
                         Catch ex As Exception
                             failure = ex
                         Finally
                             ui.poll.Dispose()
                             ' Hidden windows too, so the next test gets new default forms.
                             For Each field In App.Forms.GetType().GetFields()
                                 TryCast(field.GetValue(App.Forms), Form)?.Dispose()
                             Next
                             For Each form In Application.OpenForms.Cast(Of Form).ToArray()
                                 form.Dispose()
                             Next
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Answers the next message boxes with these replies, in turn; the rest with OK.</summary>
    Friend Sub Answer(ParamArray reply As MsgBoxResult())
        For Each r In reply
            replies.Enqueue(r)
        Next
    End Sub

    ''' <summary>Runs the handler once, the next time a window of that name shows.</summary>
    Friend Sub OnWindow(name As String, handler As Action(Of Form))
        windows.Add(New KeyValuePair(Of String, Action(Of Form))(name, handler))
    End Sub

    ''' <summary>Types the digits on the number pad of that name when it shows, then saves.</summary>
    Friend Sub OnPad(name As String, digits As String)
        OnWindow(name, Sub(pad)
                           For Each digit In digits
                               CType(pad.Controls("btn" & digit), Button).PerformClick()
                           Next
                           CType(pad.Controls("btnSave"), Button).PerformClick()
                       End Sub)
    End Sub

    ''' <summary>
    ''' Application.Restart starts the entry program again; in the test runner's own application
    ''' domain there is none, so it throws there instead of starting the runner again.
    ''' </summary>
    Friend Shared Function Restarts(action As Action) As Boolean
        Assert.Null(Assembly.GetEntryAssembly())
        Dim isRestart = Function(ex As Exception) TypeOf ex.GetBaseException() Is NotSupportedException AndAlso ex.GetBaseException().StackTrace.Contains("Application.Restart")
        Try
            action()
        Catch ex As Exception When isRestart(ex)
            Return True
        End Try
        Return thrown.RemoveAll(Function(ex) isRestart(ex)) > 0
    End Function

    ''' <summary>Gives the message loop time until the condition holds, as a user waits.</summary>
    Friend Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim until = Date.Now.AddSeconds(20)
        While Not condition() And Date.Now < until
            Application.DoEvents()
            Thread.Sleep(5)
        End While
        Assert.True(condition())
    End Sub

    ''' <summary>Gives the message loop this long, as a user waits.</summary>
    Friend Shared Sub Pump(milliseconds As Integer)
        Dim until = Date.Now.AddMilliseconds(milliseconds)
        WaitFor(Function() Date.Now >= until)
    End Sub

    ''' <summary>
    ''' What the speech stand-in writes, a line for each phrase, from the action until the main
    ''' window's speech worker is free again.
    ''' </summary>
    Friend Shared Function Spoken(main As frmFootTickleSelector, action As Action) As String
        Dim lines As New IO.StringWriter
        Dim before = Console.Out
        Console.SetOut(lines)
        Try
            action()
            WaitFor(Function() lines.ToString() <> "" And Not main.BackgroundWorker1.IsBusy)
        Finally
            Console.SetOut(before)
        End Try
        Return lines.ToString()
    End Function

    ''' <summary>Raises a control's event as the user's action does, for controls with no PerformClick.</summary>
    Friend Shared Sub Raise(control As Control, eventName As String, args As EventArgs)
        control.GetType().GetMethod("On" & eventName, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(control, {args})
    End Sub

    Friend Shared Sub Click(control As Control)
        Raise(control, "Click", EventArgs.Empty)
    End Sub

    Private Sub poll_Tick(sender As Object, e As EventArgs) Handles poll.Tick
        For Each form In Application.OpenForms.Cast(Of Form).ToArray()
            If Not form.Visible Then Continue For
            If form.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)))
                form.DialogResult = If(replies.Count > 0, CType(replies.Dequeue(), DialogResult), DialogResult.OK)
                form.Close()
                Return
            End If
            Dim match = windows.FirstOrDefault(Function(w) w.Key = form.Name)
            If match.Value IsNot Nothing Then
                windows.Remove(match)
                ' Posted, so that a message box the handler opens finds this timer free to answer it.
                form.BeginInvoke(match.Value, form)
                Return
            End If
        Next
    End Sub
End Class
