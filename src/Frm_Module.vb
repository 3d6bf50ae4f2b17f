''' <summary>
''' Edits the address, CAN baud rate, password and language words of the module block in the shared
''' IndataConfig table. ReadValue copies the table into the controls and WriteValue copies them
''' back. The parent asks for either one by setting ReadWriteFlag (1 read, 2 write) and then
''' changing Enabled, and the flag is cleared after each request. Closing the form always writes
''' back.
''' </summary>
Public Class Frm_Module
    ''' <summary>
    ''' Base of the module block (Config_Module): 81 module type, 82 address, 83 CAN baud rate, 84
    ''' password, 85 language, then reserved words. The type and the reserved words are left alone.
    ''' </summary>
    Dim Start_Add As Integer = CONFIG_PY5

    '父窗体修改控件可见性，执行此过程，将子窗体数据读取显示，实现实时更新
    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' The request is one-shot: the flag is reset below, so a later Enabled change with no new
        ' flag does nothing.
        If ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ReadWriteFlag = 0
    End Sub

    '窗体关闭时,将本窗体数据写到共享数据区
    Private Sub Frm_Module_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    '窗体载入
    Private Sub Frm_Module_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lists are filled before ReadValue runs, because a SelectedIndex outside the item
        ' count throws, which is caught and reported as a read error.
        ComboBox1.Items.Clear()
        ComboBox1.Items.AddRange(MSC)
        ComboBox2.Items.Clear()
        ComboBox2.Items.AddRange(IIf(InitValue(1) = 1, Language_E, Language_C))
        Language_Translate()
        ReadValue()
    End Sub

    '读数据，赋值给控件
    Private Sub ReadValue()
        Try
            MyControl1.CTrackValue = IndataConfig(Start_Add + Config_Module.模块地址)
            ' The baud rate and language words hold list positions, so the order of MSC and of the
            ' language lists must match the module's numbering.
            ComboBox1.SelectedIndex = IndataConfig(Start_Add + Config_Module.CAN通信波特率)
            MyControl2.CTrackValue = IndataConfig(Start_Add + Config_Module.密码设置)
            ComboBox2.SelectedIndex = IndataConfig(Start_Add + Config_Module.语言选择)
        Catch ex As Exception
            MsgBox(Me.Text + "   " + Info(info_Text.读取配置数据错误))
        End Try
    End Sub

    '将控件的值，写到设置数据区
    Private Sub WriteValue()
        Try
            ' An exception partway through leaves the earlier words written and the later ones
            ' unchanged, and only the message shows it.
            IndataConfig(Start_Add + Config_Module.模块地址) = MyControl1.CTrackValue
            IndataConfig(Start_Add + Config_Module.CAN通信波特率) = ComboBox1.SelectedIndex
            IndataConfig(Start_Add + Config_Module.密码设置) = MyControl2.CTrackValue
            IndataConfig(Start_Add + Config_Module.语言选择) = ComboBox2.SelectedIndex
        Catch ex As Exception
            MsgBox(Me.Text + "   " + Info(info_Text.读取配置数据错误))
        End Try
    End Sub

    Private Sub Language_Translate()
        If InitValue(1) = 1 Then '这里是1表示英文
            GroupBox1.Text = "Module"
            MyControl1.CName = "Module Address"
            Label1.Text = "CAN Baud Rate"
            MyControl2.CName = "Password"
            Label2.Text = "Language Selection"
        End If
    End Sub
End Class
