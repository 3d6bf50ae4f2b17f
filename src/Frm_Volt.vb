''' <summary>
''' Edits a voltage-protection configuration held in the shared array IndataConfig: rated-voltage
''' type, rated voltage, PT primary/secondary, an under-voltage threshold, three flags and four
''' protection stages. ReadValue copies array slots into the controls and WriteValue copies them
''' back. Load fills them, closing saves them, and an Enabled change reloads or saves depending on
''' the shared ReadWriteFlag set elsewhere. Whenever the rated voltage changes, it is passed as the
''' initial value to the four stage thresholds and the under-voltage control.
''' </summary>
Public Class Frm_Volt
    ''' <summary>
    ''' Base offset for every IndataConfig slot used here (slots Start_Add+0 to Start_Add+19), so
    ''' the block could be moved by changing this one value.
    ''' </summary>
    Dim Start_Add As Int32 = 0

    '父窗体修改控件可见性，执行此过程，将子窗体数据读取显示，实现实时更新
    Private Sub Frm_Volt_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Flag 1 refreshes the controls from the shared area and 2 saves them into it; any other
        ' value does nothing.
        If ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ' Cleared so a later Enabled toggle does nothing until the flag is set again.
        ReadWriteFlag = 0
    End Sub


    '窗体关闭时
    Private Sub Frm_Volt_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '将本窗体数据写到共享数据区
        WriteValue()
    End Sub

    '窗体载入
    Private Sub Frm_Volt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.Items.Clear()
        ' InitValue(1) picks the language: 0 uses the MainsType_C list and 1 uses MainsType_E. For
        ' any other value the combo stays empty, and the SelectedIndex assignment in ReadValue
        ' fails into its error message.
        If InitValue(1) = 0 Then
            ComboBox1.Text = MainsType_C(0)
            ComboBox1.Items.AddRange(MainsType_C)
        ElseIf InitValue(1) = 1 Then
            ComboBox1.Text = MainsType_E(0)
            ComboBox1.Items.AddRange(MainsType_E)
        End If
        Language_Translate()
        ' Must come after the items are added, because ReadValue selects by index.
        ReadValue()
    End Sub


    ''' <summary>
    ''' One handler for five check boxes: each enables or disables its matching panel. CheckBox2 and
    ''' CheckBox3 are not wired here. Setting Checked in ReadValue also fires this handler, so the
    ''' panels follow the loaded data.
    ''' </summary>
    Private Sub CheckBoxNum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox101.CheckedChanged, CheckBox1.CheckedChanged, CheckBox104.CheckedChanged, CheckBox103.CheckedChanged, CheckBox102.CheckedChanged
        Dim objCheckBox As CheckBox = sender
        Select Case objCheckBox.Name
            Case "CheckBox1"
                Panel7.Enabled = objCheckBox.Checked
            Case "CheckBox101"
                Panel101.Enabled = objCheckBox.Checked
            Case "CheckBox102"
                Panel102.Enabled = objCheckBox.Checked
            Case "CheckBox103"
                Panel103.Enabled = objCheckBox.Checked
            Case "CheckBox104"
                Panel104.Enabled = objCheckBox.Checked
        End Select
    End Sub


    '读数据，赋值给控件
    Private Sub ReadValue()
        Try
            ' Slots 5 to 16 hold the four stages as triples (enable, threshold, delay) at 5+3k,
            ' 6+3k and 7+3k. For example, stage three (k=2) uses 11, 12 and 13.
            ComboBox1.SelectedIndex = IndataConfig(Start_Add + 0)               '额定电压类型
            MyControl1.CTrackValue = IndataConfig(Start_Add + 1) 'Tpv1基准电压
            MyControl2.CTrackValue = IndataConfig(Start_Add + 19) 'Uz 欠压门槛
            MyControl3.CTrackValue = IndataConfig(Start_Add + 3) 'PtPrim 电压变比初级
            MyControl4.CTrackValue = IndataConfig(Start_Add + 4) 'PtSecd  电压变比次级
            ' Stored numbers become booleans here, with any nonzero value read as checked.
            CheckBox1.Checked = IndataConfig(Start_Add + 2) '电压测量功能
            CheckBox2.Checked = IndataConfig(Start_Add + 17) '欠压闭锁
            CheckBox3.Checked = IndataConfig(Start_Add + 18) '低压闭锁方式

            ' Runs after MyControl1 has been loaded, so the new rated voltage, formatted with no
            ' decimals (100.6 gives "101"), is passed before the thresholds are assigned below.
            MyControl101.CTrackValue_init = Format(MyControl1.CTrackValue, "0")
            MyControl103.CTrackValue_init = Format(MyControl1.CTrackValue, "0")
            MyControl105.CTrackValue_init = Format(MyControl1.CTrackValue, "0")
            MyControl107.CTrackValue_init = Format(MyControl1.CTrackValue, "0")
            MyControl2.CTrackValue_init = Format(MyControl1.CTrackValue, "0")

            MyControl101.CTrackValue = IndataConfig(Start_Add + 6)   '一段延时阈值
            MyControl102.CTrackValue = IndataConfig(Start_Add + 7)   '一段延时延时
            MyControl103.CTrackValue = IndataConfig(Start_Add + 9)   '二段延时阈值
            MyControl104.CTrackValue = IndataConfig(Start_Add + 10)   '二段延时延时
            MyControl105.CTrackValue = IndataConfig(Start_Add + 12)   '三段延时阈值
            MyControl106.CTrackValue = IndataConfig(Start_Add + 13)   '三段延时延时
            MyControl107.CTrackValue = IndataConfig(Start_Add + 15)   '四段延时阈值
            MyControl108.CTrackValue = IndataConfig(Start_Add + 16)   '四段延时延时

            CheckBox101.Checked = IndataConfig(Start_Add + 5)  '一段保护
            CheckBox102.Checked = IndataConfig(Start_Add + 8)  '二段保护
            CheckBox103.Checked = IndataConfig(Start_Add + 11)  '三段保护
            CheckBox104.Checked = IndataConfig(Start_Add + 14)  '四段保护


        Catch ex As Exception
            ' An exception stops the remaining assignments, so later controls keep their previous
            ' values.
            MsgBox(Me.Text + "   " + Info(info_Text.读取配置数据错误))
        End Try
    End Sub


    '将控件的值，写到设置数据区
    Private Sub WriteValue()
        Try
            ' Layout must stay in step with ReadValue. Check states are stored as 1 or 0.
            IndataConfig(Start_Add + 0) = ComboBox1.SelectedIndex 'Un Type：0 线电压   1 相电压
            IndataConfig(Start_Add + 1) = MyControl1.CTrackValue  'Tpv1基准电压
            IndataConfig(Start_Add + 19) = MyControl2.CTrackValue 'Uz 欠压门槛
            IndataConfig(Start_Add + 3) = MyControl3.CTrackValue 'PtPrim 电压变比初级
            IndataConfig(Start_Add + 4) = MyControl4.CTrackValue 'PtSecd  电压变比次级
            IndataConfig(Start_Add + 2) = IIf(CheckBox1.Checked, 1, 0) '电压测量功能
            IndataConfig(Start_Add + 17) = IIf(CheckBox2.Checked, 1, 0) '欠压闭锁
            IndataConfig(Start_Add + 18) = IIf(CheckBox3.Checked, 1, 0) '低压闭锁方式

            IndataConfig(Start_Add + 6) = MyControl101.CTrackValue  '一段延时阈值
            IndataConfig(Start_Add + 7) = MyControl102.CTrackValue  '一段延时延时
            IndataConfig(Start_Add + 9) = MyControl103.CTrackValue  '二段延时阈值
            IndataConfig(Start_Add + 10) = MyControl104.CTrackValue  '二段延时延时
            IndataConfig(Start_Add + 12) = MyControl105.CTrackValue  '三段延时阈值
            IndataConfig(Start_Add + 13) = MyControl106.CTrackValue  '三段延时延时
            IndataConfig(Start_Add + 15) = MyControl107.CTrackValue  '四段延时阈值
            IndataConfig(Start_Add + 16) = MyControl108.CTrackValue  '四段延时延时

            IndataConfig(Start_Add + 5) = IIf(CheckBox101.Checked, 1, 0) '一段保护
            IndataConfig(Start_Add + 8) = IIf(CheckBox102.Checked, 1, 0) '二段保护
            IndataConfig(Start_Add + 11) = IIf(CheckBox103.Checked, 1, 0) '三段保护
            IndataConfig(Start_Add + 14) = IIf(CheckBox104.Checked, 1, 0) '四段保护


        Catch ex As Exception
            ' Reuses the read-error text. Slots written before the failure keep their new values.
            MsgBox(Me.Text + "   " + Info(info_Text.读取配置数据错误))
        End Try
    End Sub

    Private Sub Language_Translate()
        If InitValue(1) = 1 Then '这里是1表示英文
            ' Only the English setting changes captions and shifts MyControl1 and MyControl2
            ' numbers right by 20. Other settings keep the designer text.
            MyControl1.CNumRightMove = 20
            MyControl2.CNumRightMove = 20

            MyControl1.CName = "Rated Voltage"
            MyControl2.CName = "Under Volt. Threshold"
            MyControl3.CName = "PT Primary"
            MyControl4.CName = "PT Secondary"
            MyControl101.CName = "SetVal"
            MyControl102.CName = "Delay"
            MyControl103.CName = "SetVal"
            MyControl104.CName = "Delay"
            MyControl105.CName = "SetVal"
            MyControl106.CName = "Delay"
            MyControl107.CName = "SetVal"
            MyControl108.CName = "Delay"
        End If
    End Sub

    Private Sub MyControl1_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyControl1.myTrackBar1_ValueChange
        ' Same propagation as in ReadValue, so stage thresholds and the under-voltage control
        ' follow live edits of the rated voltage.
        MyControl101.CTrackValue_init = Format(MyControl1.CTrackValue, "0")
        MyControl103.CTrackValue_init = Format(MyControl1.CTrackValue, "0")
        MyControl105.CTrackValue_init = Format(MyControl1.CTrackValue, "0")
        MyControl107.CTrackValue_init = Format(MyControl1.CTrackValue, "0")
        MyControl2.CTrackValue_init = Format(MyControl1.CTrackValue, "0")
    End Sub
End Class
