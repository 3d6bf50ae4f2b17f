''' <summary>
''' Mirrors a block of configuration registers in Define.IndataConfig, starting at Start_Add, into
''' slider controls and checkboxes, and writes them back. ReadValue fills the controls on load, and
''' when Enabled changes while Define.ReadWriteFlag is 1. WriteValue stores the controls back when
''' the flag is 2, and again on close. The flag is cleared after each Enabled change, so each
''' request is served once. MyControl1's value is copied into the initial value of the four SetVal
''' controls, both on read and on every change of its track bar.
''' </summary>
Public Class Frm_Current
    ''' <summary>
    ''' This form uses offsets 0, 1 and 5 to 10 from this base.
    ''' </summary>
    Dim Start_Add As Integer = CONFIG_PY1 'Start address

    Private Sub Frm_Current_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If (Define.ReadWriteFlag = 1) Then
            ReadValue()
        ElseIf (Define.ReadWriteFlag = 2) Then
            WriteValue()
        End If

        ' Any other flag value only gets reset here.
        Define.ReadWriteFlag = 0
    End Sub
    Private Sub Frm_Current_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The controls are written back without an explicit request, so edits made on the form
        ' reach the register array.
        WriteValue()

    End Sub
    Private Sub Frm_Current_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Language_Translate() : ReadValue()
    End Sub

    ''' <summary>
    ''' One handler serves all four checkboxes. The sender's name picks the panel, which stays
    ''' usable only while its box is ticked.
    ''' </summary>
    Private Sub CheckBoxNum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox101.CheckedChanged, CheckBox102.CheckedChanged, CheckBox103.CheckedChanged, CheckBox104.CheckedChanged
        Dim CheckBox As CheckBox
        CheckBox = CType(sender, CheckBox)
        Select Case CheckBox.Name
            Case "CheckBox101"
                Panel101.Enabled = CheckBox.Checked
            Case "CheckBox102"
                Panel102.Enabled = CheckBox.Checked
            Case "CheckBox103"
                Panel103.Enabled = CheckBox.Checked
            Case "CheckBox104"
                Panel104.Enabled = CheckBox.Checked
        End Select
    End Sub

    Private Sub ReadValue()
        Try

            ' The registers map in reverse order: offset 1 feeds MyControl1 and offset 0 feeds
            ' MyControl2.
            MyControl1.CTrackValue = Define.IndataConfig(Start_Add + 1) : MyControl2.CTrackValue = Define.IndataConfig(Start_Add + 0)

            ' The initial values are seeded before the SetVal sliders receive their own register
            ' values.
            MyControl101.CTrackValue_init = MyControl1.CTrackValue
            MyControl103.CTrackValue_init = MyControl1.CTrackValue
            MyControl105.CTrackValue_init = MyControl1.CTrackValue
            MyControl107.CTrackValue_init = MyControl1.CTrackValue

            MyControl101.CTrackValue = Define.IndataConfig(Start_Add + 6) : MyControl102.CTrackValue = Define.IndataConfig(Start_Add + 7)
            MyControl103.CTrackValue = Define.IndataConfig(Start_Add + 9) : MyControl104.CTrackValue = Define.IndataConfig(Start_Add + 10)

            ' A zero register unticks the box and any nonzero value ticks it. A change of state
            ' raises CheckedChanged, so Panel101 and Panel102 follow the loaded data.
            CheckBox101.Checked = Define.IndataConfig(Start_Add + 5) : CheckBox102.Checked = Define.IndataConfig(Start_Add + 8)
        Catch ex As Exception
            MsgBox(Me.Text & "   " & Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' A value outside 0–65535 throws. Registers assigned before the failing one keep
            ' their new values.
            Define.IndataConfig(Start_Add + 1) = MyControl1.CTrackValue : Define.IndataConfig(Start_Add + 0) = MyControl2.CTrackValue
            Define.IndataConfig(Start_Add + 6) = MyControl101.CTrackValue : Define.IndataConfig(Start_Add + 7) = MyControl102.CTrackValue
            Define.IndataConfig(Start_Add + 9) = MyControl103.CTrackValue : Define.IndataConfig(Start_Add + 10) = MyControl104.CTrackValue

            ' Checkbox state is stored as 1 or 0, matching the nonzero test used on read.
            Define.IndataConfig(Start_Add + 5) = IIf(CheckBox101.Checked, 1, 0) : Define.IndataConfig(Start_Add + 8) = IIf(CheckBox102.Checked, 1, 0)

        Catch ex As Exception
            MsgBox(Me.Text & "   " & Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try

    End Sub

    Private Sub Language_Translate()
        ' An InitValue(1) of 1 switches the labels to English. Otherwise they keep their existing
        ' names.
        If (Define.InitValue(1) = 1) Then
            MyControl1.CName = "Rated Current" : MyControl2.CName = "Transform"
            MyControl101.CName = "SetVal" : MyControl102.CName = "Delay"
            MyControl103.CName = "SetVal" : MyControl104.CName = "Delay"
            MyControl105.CName = "SetVal" : MyControl106.CName = "Delay"
            MyControl107.CName = "SetVal" : MyControl108.CName = "Delay"
        End If
    End Sub
    ''' <summary>
    ''' Keeps the SetVal controls' initial values in step with the rated-current slider as the user
    ''' drags it.
    ''' </summary>
    Private Sub MyControl1_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyControl1.myTrackBar1_ValueChange
        MyControl101.CTrackValue_init = MyControl1.CTrackValue
        MyControl103.CTrackValue_init = MyControl1.CTrackValue
        MyControl105.CTrackValue_init = MyControl1.CTrackValue
        MyControl107.CTrackValue_init = MyControl1.CTrackValue

    End Sub
End Class
