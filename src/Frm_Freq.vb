''' <summary>
''' Keeps thirteen consecutive IndataConfig slots, starting at Start_Add, in step with the form's
''' track-bar controls and checkboxes. Slot 0 belongs to MyControl1, and slots 1 to 12 form four
''' groups of a checkbox flag followed by two track values. ReadValue fills the controls on load, or
''' when EnabledChanged fires with Define.ReadWriteFlag set to 1. WriteValue copies them back on
''' close, or when that flag is 2. MyControl1's value divided by ten is also pushed into the
''' starting value of each group's first control.
''' </summary>
Public Class Frm_Freq
    ''' <summary>
    ''' Base index of this form's block; only offsets 0 through 12 from it are read or written.
    ''' </summary>
    Dim Start_Add As Integer = CONFIG_PY2 '起始地址
    ''' <summary>
    ''' The shared flag selects the action, and any value other than 1 or 2 does nothing; clearing
    ''' it afterwards stops a later enable toggle from repeating the read or write.
    ''' </summary>
    Private Sub Frm_Freq_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If (Define.ReadWriteFlag = 1) Then '读
            ReadValue() '读值
        ElseIf (Define.ReadWriteFlag = 2) Then '写
            WriteValue() '写值
        End If
        Define.ReadWriteFlag = 0 '读写标志，读写完成后，置0
    End Sub

    ''' <summary>
    ''' Writing on every close keeps edits even when no write was requested through the flag.
    ''' </summary>
    Private Sub Frm_Freq_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '***************************************************
        WriteValue() '写值
        '***************************************************
    End Sub

    
    ''' <summary>
    ''' Captions are set before values are loaded; the two steps touch different control properties.
    ''' </summary>
    Private Sub Frm_Freq_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '***************************************************
        Call Language_Translate() '语言翻译
        Call ReadValue() '读值
        '***************************************************
    End Sub
    ''' <summary>
    ''' A single handler serves all four checkboxes and tells them apart by Name, so renaming one
    ''' stops its panel from following it.
    ''' </summary>
    Private Sub CheckBoxNum_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox101.CheckedChanged, CheckBox103.CheckedChanged, CheckBox102.CheckedChanged, CheckBox104.CheckedChanged
        Dim Chk As CheckBox = sender
        Select Case Chk.Name
            Case Is = "CheckBox101"
                Me.Panel101.Enabled = Chk.Checked
            Case Is = "CheckBox102"
                Me.Panel102.Enabled = Chk.Checked
            Case Is = "CheckBox103"
                Me.Panel103.Enabled = Chk.Checked
            Case Is = "CheckBox104"
                Me.Panel104.Enabled = Chk.Checked
        End Select
    End Sub
#Region "自定义函数及子程序"

    ''' <summary>
    ''' Any exception shows the message and leaves every control after the failing line with its old
    ''' value.
    ''' </summary>
    Private Sub ReadValue()
        Try
            '***************************************************
            Me.MyControl1.CTrackValue = IndataConfig(Start_Add + 0)
            ' For example, a stored 500 becomes "50.0", and each group's first control gets it as
            ' its starting value.
            MyControl101.CTrackValue_init = Format(MyControl1.CTrackValue / 10.0, "0.0")
            MyControl103.CTrackValue_init = Format(MyControl1.CTrackValue / 10.0, "0.0")
            MyControl105.CTrackValue_init = Format(MyControl1.CTrackValue / 10.0, "0.0")
            MyControl107.CTrackValue_init = Format(MyControl1.CTrackValue / 10.0, "0.0")

            Me.MyControl101.CTrackValue = IndataConfig(Start_Add + 2)
            Me.MyControl102.CTrackValue = IndataConfig(Start_Add + 3)
            Me.MyControl103.CTrackValue = IndataConfig(Start_Add + 5)
            Me.MyControl104.CTrackValue = IndataConfig(Start_Add + 6)
            Me.MyControl105.CTrackValue = IndataConfig(Start_Add + 8)
            Me.MyControl106.CTrackValue = IndataConfig(Start_Add + 9)
            Me.MyControl107.CTrackValue = IndataConfig(Start_Add + 11)
            Me.MyControl108.CTrackValue = IndataConfig(Start_Add + 12)

            ' A nonzero slot checks the box, and any change to Checked runs
            ' CheckBoxNum_CheckedChanged, which enables or disables the matching panel.
            Me.CheckBox101.Checked = IndataConfig(Start_Add + 1)
            Me.CheckBox102.Checked = IndataConfig(Start_Add + 4)
            Me.CheckBox103.Checked = IndataConfig(Start_Add + 7)
            Me.CheckBox104.Checked = IndataConfig(Start_Add + 10)

            '***************************************************
        Catch ex As Exception
            MsgBox(Me.Text & "   " & Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            '***************************************************
            IndataConfig(Start_Add + 0) = Me.MyControl1.CTrackValue
            '***************************************************
            IndataConfig(Start_Add + 2) = Me.MyControl101.CTrackValue
            IndataConfig(Start_Add + 3) = Me.MyControl102.CTrackValue
            IndataConfig(Start_Add + 5) = Me.MyControl103.CTrackValue
            IndataConfig(Start_Add + 6) = Me.MyControl104.CTrackValue
            IndataConfig(Start_Add + 8) = Me.MyControl105.CTrackValue
            IndataConfig(Start_Add + 9) = Me.MyControl106.CTrackValue
            IndataConfig(Start_Add + 11) = Me.MyControl107.CTrackValue
            IndataConfig(Start_Add + 12) = Me.MyControl108.CTrackValue

            ' Flags are stored as exactly 1 or 0, which ReadValue turns back into Checked.
            IndataConfig(Start_Add + 1) = IIf(Me.CheckBox101.Checked, 1, 0)
            IndataConfig(Start_Add + 4) = IIf(Me.CheckBox102.Checked, 1, 0)
            IndataConfig(Start_Add + 7) = IIf(Me.CheckBox103.Checked, 1, 0)
            IndataConfig(Start_Add + 10) = IIf(Me.CheckBox104.Checked, 1, 0)

            '***************************************************
        Catch ex As Exception
            MsgBox(Me.Text & "   " & Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub

    '****************************************************************************************************************************
    'Private Sub Language_Translate：语言翻译
    'Date：2010-10-23
    'Parameter：无
    'Return：无
    '****************************************************************************************************************************
    Private Sub Language_Translate()
        '***************************************************
        If InitValue(1) = 1 Then '英语
            Me.MyControl1.CName = "Rated Frequency"
            Me.MyControl101.CName = "SetVal"
            Me.MyControl102.CName = "Delay"
            Me.MyControl103.CName = "SetVal"
            Me.MyControl104.CName = "Delay"
            Me.MyControl105.CName = "SetVal"
            Me.MyControl106.CName = "Delay"
            Me.MyControl107.CName = "SetVal"
            Me.MyControl108.CName = "Delay"
        End If
        '***************************************************
    End Sub

    ''' <summary>
    ''' Repeats the division used in ReadValue, so the four first controls follow MyControl1 as it
    ''' changes.
    ''' </summary>
    Private Sub MyControl1_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As EventArgs) Handles MyControl1.myTrackBar1_ValueChange
        MyControl101.CTrackValue_init = Format(MyControl1.CTrackValue / 10.0, "0.0")
        MyControl103.CTrackValue_init = Format(MyControl1.CTrackValue / 10.0, "0.0")
        MyControl105.CTrackValue_init = Format(MyControl1.CTrackValue / 10.0, "0.0")
        MyControl107.CTrackValue_init = Format(MyControl1.CTrackValue / 10.0, "0.0")
    End Sub

#End Region
End Class
