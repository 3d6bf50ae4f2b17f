<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub StartShowsMainWindowFromInitIni()
        Ui.Run(Sub()
                   Dim f = Program.Main()
                   ' Works sized the shared arrays and read the baud rate from Init.ini.
                   Assert.Equal(91, IndataConfig.Length)
                   Assert.Equal(92, RealTimeData.Length)
                   Assert.Equal("9600", InitValue(3))
                   Assert.True(f.ToolStripMenuItem3.Checked)
                   ' The tree holds its three groups: configuration, monitoring, adjust.
                   Assert.Equal(New Object() {1048576, 1114112, 1179648}, Program.GroupTagsAtStart)
                   Assert.Equal("通讯故障", Program.StatusAtStart)
               End Sub)
    End Sub
End Class

Public Class CommonTests
    <Fact>
    Public Sub CrcOfKnownModbusFrame()
        ' Both CRC bytes start at &HFF, the Modbus CRC-16 seed. Feeding the six bytes of a read
        ' request for ten registers from address 0 yields &HC5 low and &HCD high.
        CRCH = &HFF : CRCL = &HFF
        For Each b As Byte In New Byte() {&H1, &H3, &H0, &H0, &H0, &HA}
            Common.Calc_CRC(b)
        Next
        Assert.Equal(CByte(&HC5), CRCL)
        Assert.Equal(CByte(&HCD), CRCH)
    End Sub

    <Fact>
    Public Sub SignConversionsAtTheirEdges()
        ' The conversions reinterpret the same bits in two's complement. For example, &H8000
        ' becomes -32768 and -1 becomes &HFFFF.
        Assert.Equal(CShort(32767), Common.Cint16(&H7FFFUS))
        Assert.Equal(CShort(-32768), Common.Cint16(&H8000US))
        Assert.Equal(CShort(-1), Common.Cint16(&HFFFFUS))
        Assert.Equal(CUShort(32767), Common.Cuint16(32767S))
        Assert.Equal(CUShort(32768), Common.Cuint16(Short.MinValue))
        Assert.Equal(CUShort(65535), Common.Cuint16(-1S))
        Assert.Equal(Integer.MaxValue, Common.Cint32(&H7FFFFFFFUI))
        Assert.Equal(Integer.MinValue, Common.Cint32(&H80000000UI))
        Assert.Equal(-1, Common.Cint32(&HFFFFFFFFUI))
        Assert.Equal(&H80000000UI, Common.Cuint32(Integer.MinValue))
        Assert.Equal(&HFFFFFFFFUI, Common.Cuint32(-1))
    End Sub
End Class
