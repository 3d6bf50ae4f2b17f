''' <summary>
''' The calibration pages' buttons, through Module_Main step 9, to the module stand-in.
''' </summary>
Public Class CalibrationTests
    Private Shared Function Word(ByVal register As UShort) As Integer
        Assert.True(ReadWriteData(1, 3, register, 1))
        Return InData(0)
    End Function

    ''' <summary>Runs the calibration write the page requested, as the next timer tick does.</summary>
    Private Shared Sub RunStep9()
        Assert.Equal(8, CInt(WorkNum))
        OperatePW(1, 0) = "eng" : OperatePower = 0
        WriteTests.Password("eng")
        Module_Main()
        Assert.Equal(0UI, ComCmd.WriteJZData)
    End Sub

    <Fact>
    Public Sub CoefficientIsReferenceTimesOldOverReadingWithin800To1400()
        Ui.Run(Sub()
                   Dim f = Program.Main()
                   ' Ctrl+J then Ctrl+Z unlocks the data adjust page.
                   Dim keys = f.GetType().GetMethod("FrmMain_KeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                   If f.TreeView1.Nodes(2).Nodes.Count = 1 Then
                       keys.Invoke(f, {f, New KeyPressEventArgs(Chr(10))})
                       keys.Invoke(f, {f, New KeyPressEventArgs(Chr(26))})
                   End If
                   Dim page = CType(PageTests.OpenPage(1183744), Frm_Calibrate_VoltCurrent)
                   Program.Connect()
                   Try
                       Module_Main()   ' the poll reads the readings and the coefficients
                       Ui.Pump(700)
                       ' UAB reads 400 V with coefficient 1000: a 380 V reference gives 950.
                       page.NumericUpDown7.Value = 380
                       page.Button7.PerformClick()
                       RunStep9()
                       Assert.Equal(950, Word(9000))
                       ' 100 V would give 250: refused, nothing requested.
                       Ui.Messages.Clear()
                       page.NumericUpDown7.Value = 100
                       page.Button7.PerformClick()
                       Assert.Equal({Info(info_Text.误差太大_不能写入)}, Ui.Messages)
                       Assert.Equal(0UI, ComCmd.WriteJZData)
                       Assert.Equal(950, Word(9000))
                       ' The current group writes its three channels and leaves the fourth.
                       Module_Main()
                       Ui.Pump(700)
                       page.NumericUpDown25.Value = 99 : page.NumericUpDown26.Value = 99 : page.NumericUpDown27.Value = 99
                       page.Btn_SetAll_4.PerformClick()
                       RunStep9()
                       Assert.Equal({990, 990, 990, 1000}, {Word(9006), Word(9007), Word(9008), Word(9009)})
                   Finally
                       ' The group defaults put 1000 back.
                       page.Btn_Default_1.PerformClick()
                       RunStep9()
                       page.Btn_Default_4.PerformClick()
                       RunStep9()
                   End Try
                   Assert.Equal({1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000}, Enumerable.Range(9000, 9).Select(Function(r) Word(r)))
               End Sub)
    End Sub

    <Fact>
    Public Sub EnergySetSplitsTenthsIntoLowAndHighWords()
        Ui.Run(Sub()
                   Dim page = CType(PageTests.OpenPage(1179648), Frm_Calibrate_DateTime)
                   Program.Connect()
                   Dim saved = Enumerable.Range(69, 4).Select(Function(r) Word(r)).ToArray()
                   Try
                       ' 7000.5 is 70005 tenths: low word 4469, high word 1, at 9018/9019 (words 69/70).
                       page.NumericUpDown2.Value = 7000.5D
                       page.P_Set_Command.PerformClick()
                       RunStep9()
                       page.NumericUpDown3.Value = 123.4D
                       page.Q_Set_Command.PerformClick()
                       RunStep9()
                       Assert.Equal({4469, 1, 1234, 0}, Enumerable.Range(9018, 4).Select(Function(r) Word(r)))
                       Module_Main()
                       Ui.Pump(700)
                       Assert.Equal("7000.5", page.Label7.Text)
                   Finally
                       For i = 0 To 3
                           ReadWriteData(1, 6, 69 + i, saved(i))
                       Next
                   End Try
               End Sub)
    End Sub
End Class
