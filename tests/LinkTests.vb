''' <summary>
''' The serial link to the module stand-in (stubs/module.sh, started by the test command) on
''' the pseudo-terminal /dev/ttyUSB0, through the program's own Modbus code.
''' </summary>
Public Class LinkTests
    ''' <summary>
    ''' The blocks arrive in the order 1000, 1200, 1100, 1400, 1300, giving indexes 0..21, 22..48,
    ''' 49..64, 65..80 and 81..90.
    ''' </summary>
    <Fact>
    Public Sub ReadModConfigPlacesTheFiveBlocksAsReadWriteDataMapsThem()
        Ui.Run(Sub()
                   Program.Main()
                   ModAddr = 1
                   ' A marker in the last word of each block shows both its base and its length.
                   Dim last = New Integer() {1021, 1226, 1115, 1415, 1309}
                   ' Each marker is the register plus 6000, so 1226 holds 7226, and finding it at
                   ' index 48 proves that block starts at 22 and is 27 words long.
                   For Each r In last
                       Assert.True(ReadWriteData(ModAddr, 6, r, r + 6000))
                   Next
                   Dim data() As UShort
                   ' The read runs with RConfig set, and the Finally block clears it again and
                   ' zeroes the markers even if an assertion fails.
                   ComCmd.RConfig = True
                   Try
                       Assert.True(ReadModConfig())
                       data = InData.Clone()
                   Finally
                       ComCmd.RConfig = False
                       For Each r In last
                           ReadWriteData(ModAddr, 6, r, 0)
                       Next
                   End Try
                   Assert.Equal(91, data.Length)
                   Assert.Equal(New UShort() {7021, 7226, 7115, 7415, 7309}, {data(21), data(48), data(64), data(80), data(90)})
                   ' Within their blocks, 1001 lands at 1 and 1301 at 82, the same indexes
                   ' Frm_Module and the default table use.
                   Assert.Equal(230US, data(1))   ' 1001, rated voltage
                   Assert.Equal(1US, data(82))    ' 1301, module address
               End Sub)
    End Sub

    <Fact>
    Public Sub NoAnswerFailsTheExchangeAndMarksTheLink()
        Ui.Run(Sub()
                   Program.Main()
                   ' The stand-in ignores frames for another module address.
                   Assert.False(ReadWriteData(9, 3, 0, 92, 0))
                   Assert.True(ComData_Err)
                   Assert.True(ReadWriteData(1, 3, 0, 92, 0))
                   Assert.False(ComData_Err)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpeningAMissingPortSetsComErr()
        Ui.Run(Sub()
                   Program.Main()
                   ' InitValue(2) holds the port name; the Finally block restores it and reopens
                   ' the working port for the tests that follow.
                   InitValue(2) = "/dev/ttyHMP300missing"
                   Try
                       Assert.False(OpenCom())
                       Assert.True(Com_Err)
                   Finally
                       InitValue(2) = Program.Port
                       Com_Err = False
                       OpenCom()
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Writes a word of the stand-in between two polls, as the main timer never runs one
    ''' exchange inside another.
    ''' </summary>
    Private Shared Sub SetWord(ByVal f As FrmMain, ByVal register As UShort, ByVal value As UShort)
        ' The poll is paused so that this write never lands in the middle of one of its exchanges.
        f.TmrMain.Enabled = False
        Assert.True(ReadWriteData(1, 6, register, value))
        f.TmrMain.Enabled = True
    End Sub

    <Fact>
    Public Sub PollingShowsTheLinkAndTheAlarmLabel()
        Ui.Run(Sub()
                   Dim f = Program.Main()
                   ModAddr = 1
                   f.TmrMain.Enabled = True
                   Try
                       Ui.Pump(1500)
                       Assert.Equal(Info(info_Text.已连接), f.ToolStripStatusLabel2.Text)
                       Assert.Equal(500US, RealTimeData(18))
                       ' Word 0: bit 1 warns, bit 2 trips, and a trip wins over a warning.
                       SetWord(f, 0, 2)
                       Ui.Pump(1200)
                       Assert.Equal(Info(info_Text.警告报警), f.ToolStripStatusLabel6.Text)
                       SetWord(f, 0, 6)
                       Ui.Pump(1200)
                       Assert.Equal(Info(info_Text.跳闸报警), f.ToolStripStatusLabel6.Text)
                       ' Once the address gets no replies, the status turns to not connected
                       ' within 2500 ms.
                       ModAddr = 9
                       Ui.Pump(2500)
                       Assert.Equal(Info(info_Text.未连接), f.ToolStripStatusLabel2.Text)
                   Finally
                       f.TmrMain.Enabled = False
                       ReadWriteData(1, 6, 0, 0)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ConnectionSettingsFromToolbarAndMenu()
        Ui.Run(Sub()
                   Dim f = Program.Main()
                   ' The toolbar button lists the serial ports and selects one, which is also
                   ' stored in InitValue(2).
                   f.ToolStripButton7.PerformClick()
                   Assert.Contains(Program.Port, f.ToolStripSplitButton1.Items.Cast(Of Object)().Select(Function(o) o.ToString()))
                   Assert.Equal(Program.Port, InitValue(2))
                   ' The 19200 item reopens the port at that rate, stores it in InitValue(3) as
                   ' text and unchecks the other rate; Finally switches back to the other rate and
                   ' reopens.
                   f.ToolStripMenuItem4.PerformClick()
                   Try
                       Assert.Equal(19200, COM.BaudRate)
                       Assert.Equal("19200", InitValue(3))
                       Assert.True(f.ToolStripMenuItem4.Checked)
                       Assert.False(f.ToolStripMenuItem3.Checked)
                   Finally
                       f.ToolStripMenuItem3.PerformClick()
                       OpenCom()
                   End Try
                   ' Addresses outside 1..254 fall back to 1.
                   f.ToolStripTextBox3.Text = "300"
                   Assert.Equal(1, CInt(ModAddr))
                   f.ToolStripTextBox3.Text = "12"
                   Assert.Equal(12, CInt(ModAddr))
               End Sub)
    End Sub
End Class
