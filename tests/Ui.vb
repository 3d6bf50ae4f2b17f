Imports System.Threading

''' <summary>
''' Runs test bodies on one thread with a message loop, as the program's own UI thread, so the
''' default form instances, the forms timers and the modal dialogs behave as in the program.
''' Message boxes are answered with MsgAnswer and their texts kept in Messages; other modal
''' dialogs are handed to the next entry of Dialogs. An exception thrown on that thread outside
''' the body (a timer tick, a paint) fails the test.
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
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal OrElse Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f))
                f.DialogResult = MsgAnswer
            ElseIf Dialogs.Count > 0 Then
                Dialogs.Dequeue()(f)
            End If
        Next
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
