Imports System.Threading
Imports System.Runtime.ExceptionServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's code on one UI thread, as the program runs it. A timer on that thread
''' answers the modal windows the program opens: message boxes (their texts are kept in
''' Messages, their titles in Titles, the answer is taken from Answers, else OK) and the dialogs
''' a test asked for with WhenShown.
''' </summary>
Public Module UI
    Public Messages As New List(Of String)
    Public Titles As New List(Of String)
    Public Answers As New Queue(Of DialogResult)
    Private mHandlers As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private mHandled As New List(Of Form)
    Private mHost As Form
    Private mTimer As System.Windows.Forms.Timer

    Private Sub EnsureThread()
        If mHost IsNot Nothing Then Return
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                mHost = New Form With {.ShowInTaskbar = False, .Opacity = 0}
                                Dim h = mHost.Handle
                                mTimer = New System.Windows.Forms.Timer With {.Interval = 100}
                                AddHandler mTimer.Tick, AddressOf Tick
                                ' an exception the program leaves to the message loop fails the test that ran it
                                AddHandler Application.ThreadException, Sub(s, e) mThreadError = ExceptionDispatchInfo.Capture(e.Exception)
                                mTimer.Start()
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
    End Sub

    Private mStuck As Boolean
    Private mThreadError As ExceptionDispatchInfo
    Private mStuckForms As New List(Of String)

    ''' <summary>
    ''' Runs the action on the UI thread and rethrows what it throws. An action still running after
    ''' two minutes is waiting on a window nobody answers: those windows are closed, and the test
    ''' fails naming them, so the tests after it can run.
    ''' </summary>
    Public Sub Run(ByVal action As Action)
        EnsureThread()
        If Not mHost.InvokeRequired Then
            action()
            Return
        End If
        Dim err As ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEvent(False)
        mHost.BeginInvoke(Sub()
                              Try
                                  action()
                              Catch ex As Exception
                                  err = ExceptionDispatchInfo.Capture(ex)
                              Finally
                                  done.Set()
                              End Try
                          End Sub)
        If Not done.WaitOne(120000) Then
            mStuck = True
            done.WaitOne()
            mStuck = False
            Dim names = String.Join(", ", mStuckForms)
            mStuckForms.Clear()
            Throw New TimeoutException("no answer from: " & names)
        End If
        If err Is Nothing Then err = mThreadError
        mThreadError = Nothing
        If err IsNot Nothing Then err.Throw()
    End Sub

    Public Function Run(Of T)(ByVal func As Func(Of T)) As T
        Dim result As T
        Run(Sub() result = func())
        Return result
    End Function

    ''' <summary>The next visible form of type T that opens is handed to action once.</summary>
    Public Sub WhenShown(Of T As Form)(ByVal action As Action(Of T))
        SyncLock mHandlers
            mHandlers.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) action(DirectCast(f, T))))
        End SyncLock
    End Sub

    ''' <summary>Lets the UI thread work until cond holds (or the time runs out).</summary>
    Public Function WaitFor(ByVal cond As Func(Of Boolean), Optional ByVal seconds As Integer = 20) As Boolean
        Dim limit = Now.AddSeconds(seconds)
        Do While Now < limit
            If Run(Of Boolean)(cond) Then Return True
            If mHost.InvokeRequired Then Thread.Sleep(100) Else Application.DoEvents()
        Loop
        Return False
    End Function

    ' A form counts as answered until it is hidden, so a dialog shown again is answered again
    Private Sub MarkHandled(ByVal f As Form)
        mHandled.Add(f)
        Dim hidden As EventHandler = Nothing
        hidden = Sub()
                     If f.Visible Then Return
                     mHandled.Remove(f)
                     RemoveHandler f.VisibleChanged, hidden
                 End Sub
        AddHandler f.VisibleChanged, hidden
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        mHandled.RemoveAll(Function(x) x.IsDisposed OrElse Not x.Visible)
        If mStuck Then
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                If f.Visible AndAlso f.Modal AndAlso Not mHandled.Contains(f) Then
                    mStuckForms.Add(f.GetType().Name & " " & f.Text)
                    MarkHandled(f)
                    Dim target = f
                    mHost.BeginInvoke(Sub() target.DialogResult = DialogResult.Cancel)
                End If
            Next
            Return
        End If
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse mHandled.Contains(f) Then Continue For
            If f.GetType().Name.Contains("MessageBox") Then
                MarkHandled(f)
                Messages.Add(MessageText(f))
                Titles.Add(f.Text)
                Dim box = f, answer = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
                mHost.BeginInvoke(Sub() box.DialogResult = answer)
                Continue For
            End If
            Dim handler As Action(Of Form) = Nothing
            SyncLock mHandlers
                For Each kv In mHandlers
                    If kv.Key.IsInstanceOfType(f) Then
                        handler = kv.Value
                        mHandlers.Remove(kv)
                        Exit For
                    End If
                Next
            End SyncLock
            If handler IsNot Nothing Then
                MarkHandled(f)
                ' posted, so that a modal window the handler opens finds the timer free
                Dim target = f
                mHost.BeginInvoke(Sub() handler(target))
            End If
        Next
    End Sub

    Private Function MessageText(ByVal f As Form) As String
        For Each fi In f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If fi.FieldType Is GetType(String) AndAlso fi.Name.ToLower().Contains("text") Then Return CStr(fi.GetValue(f))
        Next
        Return f.Text
    End Function
End Module
