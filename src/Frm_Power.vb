''' <summary>
''' A settings form for rated power and four protection groups. It reads and writes a block of
''' entries in the shared Define.IndataConfig array, starting at index CONFIG_PY1. The form loads
''' the values when it opens and saves them when it closes. It also reloads or saves whenever its
''' Enabled state changes, following the one-shot request in Define.ReadWriteFlag. Each group has an
''' enable checkbox that switches its panel on or off. The rated-power value is passed to every
''' group's SetVal control as that control's CTrackValue_init.
''' </summary>
Public Class Frm_Power
    ''' <summary>
    ''' Base index for this form's entries; +2 holds rated power, and each group stores enable,
    ''' SetVal and Delay at consecutive offsets: 11–13, 14–16, 17–19, 20–22.
    ''' </summary>
    Dim Start_Add As Integer = CONFIG_PY1
    Private Sub Frm_Power_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        ' Flag 1 requests a reload and flag 2 a save; resetting it to 0 afterwards stops a later
        ' Enabled change from repeating the action.
        If Define.ReadWriteFlag = 1 Then
            Call ReadValue()
        ElseIf Define.ReadWriteFlag = 2 Then
            Call WriteValue()
        End If
        Define.ReadWriteFlag = 0
    End Sub
    Private Sub Frm_Power_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Saving on close keeps edits in Define.IndataConfig after the form is gone.
        Call WriteValue()
    End Sub
    Private Sub Frm_Power_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Language_Translate()
        Call ReadValue()
    End Sub

    ''' <summary>
    ''' One handler serves all four checkboxes; because ReadValue sets Checked, loading a changed
    ''' flag also updates the matching panel.
    ''' </summary>
    Private Sub CheckBoxNum_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox101.CheckedChanged, CheckBox102.CheckedChanged, CheckBox103.CheckedChanged, CheckBox104.CheckedChanged
        Dim ch As CheckBox
        ch = CType(sender, CheckBox)
        Select Case ch.Name
            Case "CheckBox101"
                Me.Panel101.Enabled = ch.Checked
            Case "CheckBox102"
                Me.Panel102.Enabled = ch.Checked
            Case "CheckBox103"
                Me.Panel103.Enabled = ch.Checked
            Case "CheckBox104"
                Me.Panel104.Enabled = ch.Checked
        End Select
    End Sub

    Private Sub ReadValue()
        Try
            ' Rated power is read first so the four SetVal controls receive their CTrackValue_init
            ' before their own values are set.
            Me.MyControl1.CTrackValue = Define.IndataConfig(Start_Add + 2)  '发电额定功率
            MyControl101.CTrackValue_init = MyControl1.CTrackValue
            MyControl103.CTrackValue_init = MyControl1.CTrackValue
            MyControl105.CTrackValue_init = MyControl1.CTrackValue
            MyControl107.CTrackValue_init = MyControl1.CTrackValue

            MyControl101.CTrackValue = Define.IndataConfig(Start_Add + 12)
            MyControl102.CTrackValue = Define.IndataConfig(Start_Add + 13)
            MyControl103.CTrackValue = Define.IndataConfig(Start_Add + 15)
            MyControl104.CTrackValue = Define.IndataConfig(Start_Add + 16)
            MyControl105.CTrackValue = Define.IndataConfig(Start_Add + 18)
            MyControl106.CTrackValue = Define.IndataConfig(Start_Add + 19)
            MyControl107.CTrackValue = Define.IndataConfig(Start_Add + 21)
            MyControl108.CTrackValue = Define.IndataConfig(Start_Add + 22)
            ' The stored value is converted to Boolean, so 0 unchecks the box and any nonzero
            ' value checks it.
            CheckBox101.Checked = Define.IndataConfig(Start_Add + 11)
            CheckBox102.Checked = Define.IndataConfig(Start_Add + 14)
            CheckBox103.Checked = Define.IndataConfig(Start_Add + 17)
            CheckBox104.Checked = Define.IndataConfig(Start_Add + 20)

        Catch ex As Exception
            ' On any failure, such as an index outside the array, the entries already assigned
            ' keep their new values.
            MsgBox(Me.Text + "   " + Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub
    Private Sub WriteValue()
        Try
            ' Uses the same offsets as ReadValue, so a save followed by a read gives back the same
            ' values.
            Define.IndataConfig(Start_Add + 2) = Me.MyControl1.CTrackValue
            Define.IndataConfig(Start_Add + 12) = Me.MyControl101.CTrackValue
            Define.IndataConfig(Start_Add + 13) = Me.MyControl102.CTrackValue
            Define.IndataConfig(Start_Add + 15) = Me.MyControl103.CTrackValue
            Define.IndataConfig(Start_Add + 16) = Me.MyControl104.CTrackValue
            Define.IndataConfig(Start_Add + 18) = Me.MyControl105.CTrackValue
            Define.IndataConfig(Start_Add + 19) = Me.MyControl106.CTrackValue
            Define.IndataConfig(Start_Add + 21) = Me.MyControl107.CTrackValue
            Define.IndataConfig(Start_Add + 22) = Me.MyControl108.CTrackValue
            ' Stored as 1 or 0 so that ReadValue's Boolean conversion reproduces the checkbox
            ' state.
            Define.IndataConfig(Start_Add + 11) = IIf(CheckBox101.Checked, 1, 0)
            Define.IndataConfig(Start_Add + 14) = IIf(CheckBox102.Checked, 1, 0)
            Define.IndataConfig(Start_Add + 17) = IIf(CheckBox103.Checked, 1, 0)
            Define.IndataConfig(Start_Add + 20) = IIf(CheckBox104.Checked, 1, 0)


        Catch ex As Exception
            MsgBox(Me.Text + "   " + Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub
    Private Sub Language_Translate() '语言
        ' When InitValue(1) is 1, the labels switch to English; otherwise the designer labels
        ' stay.
        If Define.InitValue(1) = 1 Then

            Me.MyControl1.CName = "Rated Power"
            Me.MyControl101.CName = "SetVal"
            Me.MyControl102.CName = "Delay"
            Me.MyControl103.CName = "SetVal"
            Me.MyControl104.CName = "Delay"
            Me.MyControl105.CName = "SetVal"
            Me.MyControl106.CName = "Delay"
            Me.MyControl107.CName = "SetVal"
            Me.MyControl108.CName = "Delay"

        End If
    End Sub

    Private Sub MyControl1_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyControl1.myTrackBar1_ValueChange
        ' Keeps each SetVal control's reference in step with rated power while the slider moves,
        ' as ReadValue does on load.
        MyControl101.CTrackValue_init = MyControl1.CTrackValue
        MyControl103.CTrackValue_init = MyControl1.CTrackValue
        MyControl105.CTrackValue_init = MyControl1.CTrackValue
        MyControl107.CTrackValue_init = MyControl1.CTrackValue
    End Sub
End Class
