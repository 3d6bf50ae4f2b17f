''' <summary>
''' Shows two 32-bit readings from RealTimeData on a timer and queues writes of two 16-bit words to
''' the device. Timer1 starts in LoadData and stops on close. While ComData_Err or Com_Err is set,
''' it shows placeholders and disables the set buttons. Each set click splits the entered value
''' times ten into low and high words in JZDataBuf, stores a target address in ComCmd.WriteJZData
''' and sets WorkNum to 8. A click does nothing while WriteJZData is already nonzero, which keeps a
''' pending write from being overwritten. Closing sets WorkNum to 2. For example, 7000.5 becomes
''' 70005, which splits into a low word of 4469 and a high word of 1.
''' </summary>
Public Class Frm_Calibrate_DateTime
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Timer1.Tick
        If ComData_Err Or Com_Err Then
            Date_Label.Text = "XX-XX-XX"
            Time_Label.Text = "XX:XX:XX"
            _Run_Label_0.Text = "XX:XX:XX"
            _Run_Label_1.Text = "---"
            TimeSet_Command.Enabled = False
            PCTime_Command.Enabled = False
            RuntimeSet_Command.Enabled = False
            RunNumSet_Command.Enabled = False
            P_Set_Command.Enabled = False
            Q_Set_Command.Enabled = False
            S_Set_Command.Enabled = False
        Else
            Label7.Text = Format(Cint32(Cuint32(RealTimeData(70)) * 65536 + RealTimeData(69)) / 10, "0.0")
            Label6.Text = Format(Cint32(Cuint32(RealTimeData(72)) * 65536 + RealTimeData(71)) / 10, "0.0")
            P_Set_Command.Enabled = True
            Q_Set_Command.Enabled = True
        End If
    End Sub

    Private Sub Frm_Calibrate_DateTime_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        WorkNum = 2
    End Sub

    Private Sub Frm_Calibrate_DateTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadData()
    End Sub
    Private Sub LoadData()
        DateTimePicker1.Value = Now()
        DateTimePicker2.Value = Now()
        NumericUpDown2.Value = 0
        NumericUpDown3.Value = 0
        NumericUpDown4.Value = 0
        Timer1.Enabled = True
    End Sub

    Private Sub P_Set_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles P_Set_Command.Click
        If ComCmd.WriteJZData Then

        Else
            ReDim JZDataBuf(1)
            JZDataBuf(0) = Convert.ToUInt16(NumericUpDown2.Value * 10 Mod 65536)
            JZDataBuf(1) = Convert.ToUInt16(Int(NumericUpDown2.Value * 10 / 65536))
            ComCmd.WriteJZData = CompanyJZAddr1
            WorkNum = 8
        End If
    End Sub

    Private Sub Q_Set_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Q_Set_Command.Click
        If ComCmd.WriteJZData Then

        Else
            ReDim JZDataBuf(1)
            JZDataBuf(0) = Convert.ToUInt16(NumericUpDown3.Value * 10 Mod 65536)
            JZDataBuf(1) = Convert.ToUInt16(Int(NumericUpDown3.Value * 10 / 65536))
            ComCmd.WriteJZData = 9020
            WorkNum = 8
        End If
    End Sub
End Class
