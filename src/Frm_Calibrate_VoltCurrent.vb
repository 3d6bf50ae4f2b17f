' Calibrates voltage and current channels by turning a value the user types in into a new
' correction coefficient for the instrument. A timer copies live samples and the current
' coefficients from Define into RValue and RXishu, and shows the samples. A button computes
' entered value × coefficient ÷ sample and puts the result in Define.JZDataBuf. If every result is
' between 800 and 1400, it sets Define.ComCmd.WriteJZData to a target number and Define.WorkNum to
' 8. While WriteJZData is nonzero, every handler ignores new clicks. Closing the form stops the
' timer and sets WorkNum back to 2.
Imports VB = Microsoft.VisualBasic

Public Class Frm_Calibrate_VoltCurrent

    ''采样传感器当前数据结构体
    Public Structure ReadValue
        Dim Sensor() As UShort
    End Structure
    Dim RValue As ReadValue
    ''采样传感器系数结构体
    Public Structure ReadXishu
        Dim Sensor() As UShort
    End Structure
    Dim RXishu As ReadXishu

    ''' <summary>
    ''' Stopping the timer first keeps a late tick from touching the form or the shared buffers
    ''' after it closes.
    ''' </summary>
    Private Sub Frm_Calibrate_VoltCurrent_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        TmrDisplay.Enabled = False
        Define.WorkNum = 2
    End Sub

    Private Sub Frm_Calibrate_VoltCurrent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    ''' <summary>
    ''' 加载数据
    ''' </summary>
    Private Sub LoadData()
        TmrDisplay.Enabled = True
        ReDim RValue.Sensor(28)
        ReDim RXishu.Sensor(28)

        ComboBox1.Items.Clear()
        If Define.InitValue(1) = 0 Then
            ComboBox1.Items.Add(ParaSet.MainsType_C(0))
            ComboBox1.Items.Add(ParaSet.MainsType_C(1))
        ElseIf Define.InitValue(1) = 1 Then
            ComboBox1.Items.Add(ParaSet.MainsType_E(0))
            ComboBox1.Items.Add(ParaSet.MainsType_E(1))
        End If
        ComboBox1.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Runs on each timer tick and refreshes button state and readings from the shared Define data.
    ''' </summary>
    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        '' '' 得 到 数 据显示 
        '将连接正常的通道打开
        Panel5.Visible = True
        Panel6.Visible = True
        Panel7.Visible = True
        Panel2.Visible = True
        Panel3.Visible = True
        Panel4.Visible = True

        ' On a port or data error, every calibration button is disabled, so no coefficient can be
        ' computed from stale readings.
        If Define.ComData_Err Or Define.Com_Err Then   '串口数据问题，停止更新数据显示
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            Button5.Enabled = False
            Button6.Enabled = False
            Button7.Enabled = False
            Button8.Enabled = False
            Button9.Enabled = False
            Button10.Enabled = False
            Button11.Enabled = False
            Button12.Enabled = False
            Button13.Enabled = False
            Button14.Enabled = False
            Button15.Enabled = False
            Button16.Enabled = False
            Button17.Enabled = False
            Button18.Enabled = False
            Button19.Enabled = False
            Button20.Enabled = False
            Button21.Enabled = False
            Button22.Enabled = False
            Button23.Enabled = False
            Button24.Enabled = False
            Button25.Enabled = False
            Button26.Enabled = False
            Button27.Enabled = False
            Button28.Enabled = False
            Button29.Enabled = False

            Btn_Default_0.Enabled = False
            Btn_Default_1.Enabled = False
            Btn_Default_2.Enabled = False
            Btn_Default_3.Enabled = False
            Btn_Default_4.Enabled = False

            Btn_SetAll_0.Enabled = False
            Btn_SetAll_1.Enabled = False
            Btn_SetAll_2.Enabled = False
            Btn_SetAll_3.Enabled = False
            Btn_SetAll_4.Enabled = False

        Else
            ' Buttons are re-enabled and data is refreshed only for this model. Buttons 13 to 18
            ' are not touched here, so they keep whatever state they already had.
            If Define.InitValue(0) = "HMP300" Then  '如果是增强型仪器
                Button1.Enabled = True
                Button2.Enabled = True
                Button3.Enabled = True
                Button4.Enabled = True
                Button5.Enabled = True
                Button6.Enabled = True
                Button7.Enabled = True
                Button8.Enabled = True
                Button9.Enabled = True
                Button10.Enabled = True
                Button11.Enabled = True
                Button12.Enabled = True
                Button19.Enabled = True
                Button20.Enabled = True
                Button21.Enabled = True
                Button22.Enabled = True
                Button23.Enabled = True
                Button24.Enabled = True
                Button25.Enabled = True
                Button26.Enabled = True
                Button27.Enabled = True
                Button28.Enabled = True
                Button29.Enabled = True

                Btn_Default_0.Enabled = True
                Btn_Default_1.Enabled = True
                Btn_Default_2.Enabled = True
                Btn_Default_3.Enabled = True
                Btn_Default_4.Enabled = True

                Btn_SetAll_0.Enabled = True
                Btn_SetAll_1.Enabled = True
                Btn_SetAll_2.Enabled = True
                Btn_SetAll_3.Enabled = True
                Btn_SetAll_4.Enabled = True

                '先获取数据，采样值
                RValue.Sensor(6) = Define.RealTimeData(9)
                RValue.Sensor(7) = Define.RealTimeData(10)
                RValue.Sensor(8) = Define.RealTimeData(11)
                RValue.Sensor(9) = Define.RealTimeData(12)
                RValue.Sensor(10) = Define.RealTimeData(13)
                RValue.Sensor(11) = Define.RealTimeData(14)
                RValue.Sensor(24) = Define.RealTimeData(22)
                RValue.Sensor(25) = Define.RealTimeData(23)
                RValue.Sensor(26) = Define.RealTimeData(24)
                '系数
                RXishu.Sensor(6) = Define.JZSJData(0)
                RXishu.Sensor(7) = Define.JZSJData(1)
                RXishu.Sensor(8) = Define.JZSJData(2)
                RXishu.Sensor(9) = Define.JZSJData(3)
                RXishu.Sensor(10) = Define.JZSJData(4)
                RXishu.Sensor(11) = Define.JZSJData(5)
                RXishu.Sensor(24) = Define.JZSJData(6)
                RXishu.Sensor(25) = Define.JZSJData(7)
                RXishu.Sensor(26) = Define.JZSJData(8)

                ' Display type 5 formats the first-panel channels and type 6 formats the slot
                ' 24–26 channels. The raw UShort is passed, and Get_Sensor_DisData does the
                ' scaling.
                Label14.Text = Common.Get_Sensor_DisData(5, RValue.Sensor(6))
                Label16.Text = Common.Get_Sensor_DisData(5, RValue.Sensor(7))
                Label18.Text = Common.Get_Sensor_DisData(5, RValue.Sensor(8))
                Label20.Text = Common.Get_Sensor_DisData(5, RValue.Sensor(9))
                Label22.Text = Common.Get_Sensor_DisData(5, RValue.Sensor(10))
                Label24.Text = Common.Get_Sensor_DisData(5, RValue.Sensor(11))

                Label49.Text = Common.Get_Sensor_DisData(6, RValue.Sensor(24))
                Label51.Text = Common.Get_Sensor_DisData(6, RValue.Sensor(25))
                Label53.Text = Common.Get_Sensor_DisData(6, RValue.Sensor(26))

            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all numbered buttons and picks the channel from the button's Name. Any
    ''' button without a matching Case leaves JZDataBuf(0) at 0, which then fails the range check
    ''' and shows the message.
    ''' </summary>
    Private Sub ButtonNum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, Button10.Click, Button11.Click, Button12.Click, Button13.Click, Button14.Click, Button15.Click, Button16.Click, Button17.Click, Button18.Click, Button19.Click, Button20.Click, Button21.Click, Button22.Click, Button23.Click, Button24.Click, Button25.Click, Button26.Click, Button27.Click, Button28.Click, Button29.Click
        Dim Num As System.Windows.Forms.Button
        ' A nonzero WriteJZData means an earlier write request is still pending, so this click is
        ' ignored.
        If Not Define.ComCmd.WriteJZData = 0 Then
            Exit Sub
        End If
        ' ReDim clears the buffer to a single zeroed element, so no value from an earlier
        ' multi-channel request can carry over.
        ReDim Define.JZDataBuf(0)
        Num = CType(sender, System.Windows.Forms.Button)
        Try
            Select Case (Num.Name)
                '***第一个面板* ***
                Case "Button7"  ' a  
                    ''单片机发下来的数据为电压乘以100因此下列时候要除以100
                    ''如果直接使用小数的话会损失精度
                    ''钳表单相和三相的实际值可能不一致，导致计算差异值范围过大：单相2%（UJZ测量值）左右，三相5%左右
                    Define.JZDataBuf(0) = CUShort(NumericUpDown7.Value * RXishu.Sensor(6) / RValue.Sensor(6))   'A相 
                    ' The target number is set before validation, so the range check below must
                    ' reset it to 0 on failure or later clicks stay blocked.
                    Define.ComCmd.WriteJZData = Mod_Enum.CompanyJZAddr
                Case "Button8" ' b
                    Define.JZDataBuf(0) = CUShort(NumericUpDown8.Value * RXishu.Sensor(7) / RValue.Sensor(7))   'B相  
                    Define.ComCmd.WriteJZData = 9001
                Case "Button9" ' C相
                    Define.JZDataBuf(0) = CUShort(NumericUpDown9.Value * RXishu.Sensor(8) / RValue.Sensor(8))   ' C相  
                    Define.ComCmd.WriteJZData = 9002
                Case "Button10" ' N相
                    Define.JZDataBuf(0) = CUShort(NumericUpDown10.Value * RXishu.Sensor(9) / RValue.Sensor(9))   ' N相  
                    Define.ComCmd.WriteJZData = 9003
                Case "Button11"
                    Define.JZDataBuf(0) = CUShort(NumericUpDown11.Value * RXishu.Sensor(10) / RValue.Sensor(10))   ' 钳A  
                    Define.ComCmd.WriteJZData = 9004
                Case "Button12"
                    Define.JZDataBuf(0) = CUShort(NumericUpDown12.Value * RXishu.Sensor(11) / RValue.Sensor(11))   ' 钳B  
                    Define.ComCmd.WriteJZData = 9005
                    '' 4、高压频率
                Case "Button19"
                    ' These channels multiply the entered value by 100 before scaling. Example:
                    ' entered 2, coefficient 1000, sample 190 gives 2×100×1000/190 ≈ 1052.6, and
                    ' CUShort rounds that to 1053.
                    Define.JZDataBuf(0) = CUShort(NumericUpDown19.Value * 100 * RXishu.Sensor(18) / RValue.Sensor(18))   ' 高A  
                    Define.ComCmd.WriteJZData = 9010
                Case "Button20"
                    Define.JZDataBuf(0) = CUShort(NumericUpDown20.Value * 100 * RXishu.Sensor(19) / RValue.Sensor(19))   ' 高B  
                    Define.ComCmd.WriteJZData = 9011
                Case "Button21"
                    Define.JZDataBuf(0) = CUShort(NumericUpDown21.Value * 100 * RXishu.Sensor(20) / RValue.Sensor(20))   ' 高C  
                    Define.ComCmd.WriteJZData = 9012
                Case "Button22"
                    Define.JZDataBuf(0) = CUShort(NumericUpDown22.Value * 100 * RXishu.Sensor(21) / RValue.Sensor(21))   ' 高N  
                    Define.ComCmd.WriteJZData = 9013
                Case "Button23"
                    Define.JZDataBuf(0) = CUShort(NumericUpDown23.Value * 100 * RXishu.Sensor(22) / RValue.Sensor(22))   ' 高钳A  
                    Define.ComCmd.WriteJZData = 9014
                Case "Button24"
                    Define.JZDataBuf(0) = CUShort(NumericUpDown24.Value * 100 * RXishu.Sensor(23) / RValue.Sensor(23))   ' 高钳B  
                    Define.ComCmd.WriteJZData = 9015
                    '5、MCT 
                Case "Button25" ' A相
                    ' These channels multiply by 10. Example: entered 5, coefficient 1000, sample
                    ' 48 gives 5×10×1000/48 ≈ 1041.7, which becomes 1042.
                    Define.JZDataBuf(0) = CUShort(NumericUpDown25.Value * 10 * RXishu.Sensor(24) / RValue.Sensor(24))   ' MCTA  
                    Define.ComCmd.WriteJZData = 9006
                Case "Button26" ' B相
                    Define.JZDataBuf(0) = CUShort(NumericUpDown26.Value * 10 * RXishu.Sensor(25) / RValue.Sensor(25))  ' MCTB  
                    Define.ComCmd.WriteJZData = 9007
                Case "Button27" ' C相
                    Define.JZDataBuf(0) = CUShort(NumericUpDown27.Value * 10 * RXishu.Sensor(26) / RValue.Sensor(26))   ' MCTC  
                    Define.ComCmd.WriteJZData = 9008
                Case "Button28" ' N相
                    Define.JZDataBuf(0) = CUShort(NumericUpDown28.Value * 10 * RXishu.Sensor(27) / RValue.Sensor(27))   ' MCTN  
                    Define.ComCmd.WriteJZData = 9009
                Case "Button29" ' 漏电流
                    Define.JZDataBuf(0) = CUShort(NumericUpDown29.Value * 10 * RXishu.Sensor(28) / RValue.Sensor(28))   ' 漏电流  
            End Select


            ''对计算出来的数据判断，误差太大的话，不能写入，没有通过至少人工判断
            If Define.JZDataBuf(0) < 800 Or Define.JZDataBuf(0) > 1400 Then
                Define.ComCmd.WriteJZData = 0
                MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
            ' WorkNum 8 is set only after validation passes, so the write step starts only with a
            ' checked buffer and a set target.
            Define.WorkNum = 8
        Catch ex As Exception
            ' A zero sample (division by zero) or a result outside 0–65535 (CUShort overflow) ends
            ' up here and shows the same message. If the exception happens inside the Select,
            ' WriteJZData has not been set yet.
            MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
        End Try

    End Sub
    '默认按键
    Private Sub Btn_Default_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Default_0.Click
        If Not Define.ComCmd.WriteJZData = 0 Then
            Exit Sub
        End If
        Try
        Catch ex As Exception
            MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
        End Try
    End Sub

    Private Sub Btn_SetAll_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_SetAll_0.Click
        If Not Define.ComCmd.WriteJZData = 0 Then
            Exit Sub
        End If
        Try
        Catch ex As Exception
            MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
        End Try
    End Sub

    ''设置默认按键
    Private Sub Btn_Default_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Default_1.Click
        If Not Define.ComCmd.WriteJZData = 0 Then
            Exit Sub
        End If
        ReDim Define.JZDataBuf(5)
        Try
            ''设置默认系数
            Define.JZDataBuf(0) = 1000 'A相                
            Define.JZDataBuf(1) = 1000 'B相              
            Define.JZDataBuf(2) = 1000 ' C相              
            Define.JZDataBuf(3) = 1000 ' N相               
            Define.JZDataBuf(4) = 1000 ' 钳A                
            Define.JZDataBuf(5) = 1000 ' 钳B   
            Define.ComCmd.WriteJZData = Mod_Enum.CompanyJZAddr
            Define.WorkNum = 8
        Catch ex As Exception
            MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
        End Try

    End Sub

    ''' <summary>
    ''' Computes all six first-panel coefficients with the same formula as Buttons 7–12 and sends
    ''' them as one block from CompanyJZAddr.
    ''' </summary>
    Private Sub Btn_SetAll_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_SetAll_1.Click
        Dim i As Byte
        If Not Define.ComCmd.WriteJZData = 0 Then
            Exit Sub
        End If
        ReDim Define.JZDataBuf(5)
        Try
            Define.JZDataBuf(0) = CUShort(NumericUpDown7.Value * RXishu.Sensor(6) / RValue.Sensor(6))   'A相 
            Define.JZDataBuf(1) = CUShort(NumericUpDown8.Value * RXishu.Sensor(7) / RValue.Sensor(7))   'B相                 
            Define.JZDataBuf(2) = CUShort(NumericUpDown9.Value * RXishu.Sensor(8) / RValue.Sensor(8))      ' C相                  
            Define.JZDataBuf(3) = CUShort(NumericUpDown10.Value * RXishu.Sensor(9) / RValue.Sensor(9))       ' N相                    
            Define.JZDataBuf(4) = CUShort(NumericUpDown11.Value * RXishu.Sensor(10) / RValue.Sensor(10))      ' 钳A                     
            Define.JZDataBuf(5) = CUShort(NumericUpDown12.Value * RXishu.Sensor(11) / RValue.Sensor(11))     ' 钳B     
            ' The target is set before the loop, and any out-of-range element clears it again. So
            ' the write goes ahead only if all six values pass.
            Define.ComCmd.WriteJZData = Mod_Enum.CompanyJZAddr

            ' Stops at the first failing element. Values after it are not checked, and nothing is
            ' written.
            For i = 0 To 5
                If Define.JZDataBuf(i) < 800 Or Define.JZDataBuf(i) > 1400 Then
                    Define.ComCmd.WriteJZData = 0
                    MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If
            Next

            Define.WorkNum = 8
        Catch ex As Exception
            MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
        End Try
    End Sub
    '默认按键
    Private Sub Btn_Default_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Default_4.Click
        If Not Define.ComCmd.WriteJZData = 0 Then
            Exit Sub
        End If
        ReDim Define.JZDataBuf(2)
        Try
            ''设置默认系数
            Define.JZDataBuf(0) = 1000 'A相                
            Define.JZDataBuf(1) = 1000 'B相              
            Define.JZDataBuf(2) = 1000 ' C相
            Define.ComCmd.WriteJZData = 9006
            Define.WorkNum = 8
        Catch ex As Exception
            MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
        End Try

    End Sub

    ''' <summary>
    ''' Computes the three slot 24–26 coefficients with the ×10 scaling of Buttons 25–27 and sends
    ''' them as one block starting at 9006.
    ''' </summary>
    Private Sub Btn_SetAll_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_SetAll_4.Click
        Dim i As Byte
        If Not Define.ComCmd.WriteJZData = 0 Then
            Exit Sub
        End If
        ReDim Define.JZDataBuf(2)
        Try
            Define.JZDataBuf(0) = CUShort(NumericUpDown25.Value * 10 * RXishu.Sensor(24) / RValue.Sensor(24))   'A相 
            Define.JZDataBuf(1) = CUShort(NumericUpDown26.Value * 10 * RXishu.Sensor(25) / RValue.Sensor(25))   'B相                 
            Define.JZDataBuf(2) = CUShort(NumericUpDown27.Value * 10 * RXishu.Sensor(26) / RValue.Sensor(26))      ' C相                  
            Define.ComCmd.WriteJZData = 9006

            ' Same all-or-nothing check as the six-channel version, over the three elements 0 to
            ' 2.
            For i = 0 To 2
                If Define.JZDataBuf(i) < 800 Or Define.JZDataBuf(i) > 1400 Then
                    Define.ComCmd.WriteJZData = 0
                    MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If
            Next

            Define.WorkNum = 8
        Catch ex As Exception
            MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
        End Try
    End Sub

End Class
