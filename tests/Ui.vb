Imports System.Threading

''' <summary>
''' Runs test bodies on one thread with a message loop, as the program's own UI thread, so the
''' default form instances, the forms timers and the modal dialogs behave as in the program.
''' The topmost modal dialog is answered: a message box with MsgAnswer (its text is kept in
''' Messages), any other dialog by the next entry of Dialogs. An exception thrown on that thread
''' outside the body (a timer tick, a paint) fails the test.
''' </summary>
Public Module Ui
    Public Messages As New List(Of String)
    Public MsgAnswer As DialogResult = DialogResult.OK
    Public Dialogs As New Queue(Of System.Action(Of Form))
    Private Host As Form
    Private Failure As Exception
    Private WithEvents Answerer As System.Windows.Forms.Timer

    Private Sub Start()
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                AddHandler Application.ThreadException, Sub(s, e) Failure = e.Exception
                                Host = New Form
                                Dim h = Host.Handle
                                Answerer = New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.WaitOne()
    End Sub

    Public Sub Run(ByVal body As System.Action)
        SyncLock Messages
            If Host Is Nothing Then Start()
        End SyncLock
        Failure = Nothing
        Host.Invoke(body)
        If Failure IsNot Nothing Then Throw New Exception("UI thread", Failure)
    End Sub

    Private Sub Answerer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Answerer.Tick
        Dim top = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If top Is Nothing Then Return
        If top.GetType().Name = "MessageBoxForm" Then
            Messages.Add(top.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(top))
            top.DialogResult = MsgAnswer
        ElseIf Dialogs.Count > 0 Then
            ' Run after this tick, so a message box the answer opens is answered by a later tick.
            Dim answer = Dialogs.Dequeue()
            top.BeginInvoke(Sub() answer(top))
        End If
    End Sub

    ''' <summary>Pumps messages for the given time, so timers tick.</summary>
    Public Sub Pump(ByVal ms As Integer)
        Dim until = Date.Now.AddMilliseconds(ms)
        While Date.Now < until
            Application.DoEvents()
            Thread.Sleep(5)
        End While
    End Sub
End Module
