''' <summary>
''' Edits the function and output type of four outputs in the shared IndataConfig table, and leaves
''' each output's two reserved slots untouched. Load fills the function combos and the type combos
''' with the list for the current language, then ReadValue shows the stored positions. WriteValue
''' stores the selected positions back. Reads and writes are requested by the parent through
''' ReadWriteFlag and an Enabled change, and closing the form writes back as well.
''' </summary>
Public Class Frm_Output
    ''' <summary>
    ''' Base of the output block in the configuration table. Output n takes four slots from
    ''' 65 + 4*(n-1): function, output type and two reserved words, which this page leaves alone.
    ''' </summary>
    Dim Start_Add As Integer = CONFIG_PY4

    '父窗体修改控件可见性，执行此过程，将子窗体数据读取显示，实现实时更新
    Private Sub Frm_Output_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Clearing the flag after acting makes each parent request run exactly once.
        If ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ReadWriteFlag = 0
    End Sub

    '窗体关闭时,将本窗体数据写到共享数据区
    Private Sub Frm_Output_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    '窗体载入
    Private Sub Frm_Output_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The odd-numbered boxes are the function boxes of outputs 1 to 4 and the even ones are
        ' their type boxes; ReadValue and WriteValue pair them in the same order.
        For Each Box As ComboBox In New ComboBox() {ComboBox1, ComboBox3, ComboBox5, ComboBox7}
            Box.Items.Clear()
            Box.Items.AddRange(IIf(InitValue(1) = 1, Output_E, Output_C))
        Next
        For Each Box As ComboBox In New ComboBox() {ComboBox2, ComboBox4, ComboBox6, ComboBox8}
            Box.Items.Clear()
            Box.Items.AddRange(IIf(InitValue(1) = 1, OutputAv_E, OutputAv_C))
        Next
        Language_Translate()
        ReadValue()
    End Sub

    '读数据，赋值给控件
    Private Sub ReadValue()
        Try
            ' Output n starts at Start_Add + 4 * (n - 1); for output 3 that is offset 8 for the
            ' function and 9 for the type, so offsets 10 and 11 are never touched. A stored value
            ' beyond the list throws, and the boxes set before it keep their new values.
            ComboBox1.SelectedIndex = IndataConfig(Start_Add + 0)   '输出口1功能配置
            ComboBox2.SelectedIndex = IndataConfig(Start_Add + 1)   '输出口1输出类型
            ComboBox3.SelectedIndex = IndataConfig(Start_Add + 4)   '输出口2功能配置
            ComboBox4.SelectedIndex = IndataConfig(Start_Add + 5)   '输出口2输出类型
            ComboBox5.SelectedIndex = IndataConfig(Start_Add + 8)   '输出口3功能配置
            ComboBox6.SelectedIndex = IndataConfig(Start_Add + 9)   '输出口3输出类型
            ComboBox7.SelectedIndex = IndataConfig(Start_Add + 12)  '输出口4功能配置
            ComboBox8.SelectedIndex = IndataConfig(Start_Add + 13)  '输出口4输出类型
        Catch ex As Exception
            MsgBox(Me.Text + "   " + Info(info_Text.读取配置数据错误))
        End Try
    End Sub

    '将控件的值，写到设置数据区
    Private Sub WriteValue()
        Try
            ' The stored numbers are list positions, so reordering Output_C/Output_E or
            ' OutputAv_C/OutputAv_E changes the meaning of saved configurations.
            IndataConfig(Start_Add + 0) = ComboBox1.SelectedIndex
            IndataConfig(Start_Add + 1) = ComboBox2.SelectedIndex
            IndataConfig(Start_Add + 4) = ComboBox3.SelectedIndex
            IndataConfig(Start_Add + 5) = ComboBox4.SelectedIndex
            IndataConfig(Start_Add + 8) = ComboBox5.SelectedIndex
            IndataConfig(Start_Add + 9) = ComboBox6.SelectedIndex
            IndataConfig(Start_Add + 12) = ComboBox7.SelectedIndex
            IndataConfig(Start_Add + 13) = ComboBox8.SelectedIndex
        Catch ex As Exception
            MsgBox(Me.Text + "   " + Info(info_Text.读取配置数据错误))
        End Try
    End Sub

    Private Sub Language_Translate()
        ' Labels stay as set in the designer for every other value.
        If InitValue(1) = 1 Then '这里是1表示英文
            GroupBox1.Text = "Output 1"
            GroupBox2.Text = "Output 2"
            GroupBox3.Text = "Output 3"
            GroupBox4.Text = "Output 4"
            For Each Lbl As Label In New Label() {Label1, Label3, Label5, Label7}
                Lbl.Text = "Function:"
            Next
            For Each Lbl As Label In New Label() {Label2, Label4, Label6, Label8}
                Lbl.Text = "Output Type:"
            Next
        End If
    End Sub
End Class
