' Shared helpers for a Windows Forms program that talks to a controller over either a USB HID link
' or a serial port. OpenCom picks the link from InitValue(2), which ReadInitValue loads from
' Init.ini and SaveConfig writes back. ReadWriteData then sends Modbus RTU style frames protected
' by Calc_CRC, splits large reads into chunks and stores the reply words in InData. ReadModConfig
' uses it to fetch five configuration blocks. Other routines read bits to choose lamp images,
' format times and sensor values, and convert 10-word name fields to and from text using the
' character table that ReadWords loads from fonts.h.
Imports System
Imports System.IO
Imports System.Math
Imports System.Windows.Forms
Imports HMP300.Define
Imports HMP300.ParaSet
Imports System.Threading
Friend Module Common
    '通讯超时计数器
    Public WithEvents Tmr_Rxd As New System.Windows.Forms.Timer

    ''' <summary>
    ''' Returns True when the link chosen by InitValue(2) is ready. The value "USB" selects the HID
    ''' path; any other value is used as the serial port name. On failure, the error handler shows a
    ''' message and sets Com_Err.
    ''' </summary>
    Public Function OpenCom() As Boolean
        On Error GoTo err_Init
        '使用U口通讯
        If InitValue(2) = "USB" Then
            ' In USB mode the serial port must be closed so that a stale COM connection is not
            ' kept.
            If COM.IsOpen Then COM.Close()
            USB_Com = True
        Else
            USB_Com = False
            ' A port that is already open under the same name is reused as is. A port open under a
            ' different name is closed so it can be reopened under the new name.
            If COM.IsOpen Then
                If COM.PortName <> InitValue(2) Then
                    COM.Close()
                Else
                    Com_Err = False
                    Return True
                End If
            Else
                '端口打开出错，不再提示
                If Com_Err And COM.PortName = InitValue(2) Then
                    Return False
                End If
            End If
            COM.PortName = InitValue(2)
            COM.Open()
        End If
        Com_Err = False
        Return True
' Reached through On Error from any failing step, most likely COM.Open. Com_Err makes later calls
' for the same port return False without retrying.
err_Init:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        Com_Err = True
        Return False
    End Function

    '数据转换 UInt16 to Int16
    Public Function Cint16(ByVal Data As UInt16) As Int16

        ' Reinterprets the 16 bits as two's complement. XOR with &HFFFF0000 fills the upper bits,
        ' so 0xFFFE becomes -2 and 0x8000 becomes -32768.
        If Data < &H8000 Then
            Return Data
        Else
            Return Data Xor &HFFFF0000
        End If

    End Function

    '数据转换 Int16 to UInt16
    Public Function Cuint16(ByVal Data As Int16) As UInt16

        ' Inverse of Cint16: a negative value is moved up by 65536, so -1 becomes 65535.
        If Data < 0 Then
            Return &H10000 + Data
        Else
            Return Data
        End If

    End Function

    '数据转换 UInt32 to Int32
    Public Function Cint32(ByVal Data As UInt32) As Int32

        ' 32-bit version of Cint16. A value of 0x80000000 or more has 2^32 subtracted, so
        ' 0xFFFFFFFF becomes -1.
        If Data < &H80000000L Then
            Return Data
        Else
            Return Data - &H100000000
        End If

    End Function

    '数据转换  Int32 to UInt32
    Public Function Cuint32(ByVal Data As Int32) As UInt32

        ' Inverse of Cint32: a negative value is moved up by 2^32, so -2 becomes 4294967294.
        If Data < 0 Then
            Return &H100000000 + Data
        Else
            Return Data
        End If

    End Function


    ''' <summary>
    ''' Reads the five configuration blocks with function 3, in the order volt, current, frequency,
    ''' output, module. ReadWriteData places each block at its own offset in InData when
    ''' ComCmd.RConfig or ComCmd.RModeConfig is set. The result is False if the link cannot be
    ''' opened, if the first block fails, or if InitValue(0) is not "HMP300". A failure in a later
    ''' block only skips that block's progress step, and the function still returns True.
    ''' </summary>
    Public Function ReadModConfig() As Boolean
        ReadModConfig = False
        If Not OpenCom() Then Exit Function

        If InitValue(0) = "HMP300" Then

            If Not ReadWriteData(ModAddr, 3, VoltAddr, Config_Volt.总数, 0) Then Exit Function  '读模式配置地址  1000-->22
            ' The progress bar moves only when ComCmd.WConfig is not set, so this reading pass
            ' does not disturb a progress display driven by another operation.
            If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 20

            If ReadWriteData(ModAddr, 3, CurrentAddr, Config_Current.总数, 0) Then   '1200----->27
                If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 40
            End If

            If ReadWriteData(ModAddr, 3, FreqAddr, Config_Freq.总数, 0) Then '1100---->16
                If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 60
            End If

            If ReadWriteData(ModAddr, 3, OutputAddr, Config_Output.总数, 0) Then  '1400--->16
                If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 80
            End If

            If ReadWriteData(ModAddr, 3, ModuleAddr, Config_Module.总数, 0) Then  '1300---->10
                If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 100
            End If

            ReadModConfig = True
        End If


    End Function

    '读写数据  'StartAddr:读取数据的起始地址
    'DataLeng :需读入DataLeng个字的数据
    '数据存入 InData(I)中
    'Addr:模块地址,FunNum:功能码,ByteNum:需接收的比特数
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, _
                                   ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean

        Dim WriteBuff() As Byte, LengCount As UInt16, I As UInt16, X As UInt16, DataNum As UInt16 = 0
        Dim Lengtemp As UInt16 = 0, bz As Byte = 3
        Dim ReTry As Byte = 3 '校验失败重试次数
        Dim BaseIndex As UInt16 = 0
        On Error GoTo Rw_End
        ' Com_Hold is True for as long as a transfer runs and is cleared at Rw_End.
        Com_Hold = True
        Do
            '判数交换标志
            If USB_Com Then
                ' A single request holds at most 93 words over USB and 120 over the serial port.
                ' In USB mode the address byte is replaced by a rolling counter that runs 1 to 255
                ' and then wraps back to 1.
                LengCount = 93
                If YzCode = 255 Then YzCode = 0
                YzCode += 1
                Addr = YzCode

            Else
                LengCount = 120
            End If
            '超过最大传输字数判断

            If DataLeng > LengCount And FunNum = 3 Then
                ' Only function 3 reads are limited to LengCount words. Example: reading 200 words
                ' over serial gives a first request of 120 words, then a second request of 80
                ' words at StartAddr + 120.
                I = LengCount
            Else
                I = DataLeng
            End If

            Do
                ' ReadWriteData is reset on every attempt, so a failed retry or timeout leaves it
                ' False.
                ReadWriteData = False
                If Com_Err Then GoTo Rw_End
                ' A function 3 reply is address, function code, byte count, 2 bytes per word, then
                ' 2 CRC bytes, so I * 2 + 5 bytes. For example, 22 words give 49 bytes with data
                ' in bytes 3 to 46. bz is the offset of the first data byte. A caller-supplied
                ' ByteNum is taken as the full reply length. Functions 5 and 6 are set here again
                ' on a retry, when ByteNum already holds their reply length.
                If ByteNum = 0 Or FunNum = 5 Or FunNum = 6 Then
                    If FunNum = 3 Then
                        ' For function 5 the data starts one byte later, because bz is 4 rather
                        ' than 3.
                        ByteNum = I * 2 + 5
                        DataNum = ByteNum - 5
                        bz = 3
                    ElseIf FunNum = 5 Then
                        ByteNum = 8
                        DataNum = ByteNum - 6
                        bz = 4
                    ElseIf FunNum = 6 Then
                        ByteNum = 8
                        DataNum = ByteNum - 6
                        bz = 3
                    End If
                Else
                    ' Function &HC replies have no byte-count field, so the data starts at byte 2
                    ' and only 4 bytes of overhead are subtracted.
                    If FunNum = &HC Then 'HC 功能码 
                        DataNum = ByteNum - 4
                        bz = 2
                    Else
                        DataNum = ByteNum - 5
                        bz = 3
                    End If
                End If
                ' The request frame is always 8 bytes: address, function, start address high and
                ' low, then count high and low, then the CRC. For functions 5 and 6 the DataLeng
                ' argument therefore supplies the value carried in bytes 4 and 5.
                ReDim WriteBuff(7)
                WriteBuff(0) = Addr
                WriteBuff(1) = FunNum
                WriteBuff(2) = CType((StartAddr + Lengtemp) >> 8, Byte)
                WriteBuff(3) = CType((StartAddr + Lengtemp) And &HFFS, Byte)
                WriteBuff(4) = CType(I >> 8, Byte)
                WriteBuff(5) = CType(I And &HFFS, Byte)
                ' The CRC register must be preset to FFFF before each frame. The low CRC byte is
                ' sent first.
                CRCH = &HFFS : CRCL = &HFFS
                Calc_CRC(WriteBuff(0))
                Calc_CRC(WriteBuff(1))
                Calc_CRC(WriteBuff(2))
                Calc_CRC(WriteBuff(3))
                Calc_CRC(WriteBuff(4))
                Calc_CRC(WriteBuff(5))
                WriteBuff(6) = CRCL
                WriteBuff(7) = CRCH

                If USB_Com Then

                    If USB_HID.WriteReport(WriteBuff) = 0 Then
                        GoTo Rw_End
                    End If

                Else
                    ' Both buffers are cleared before sending, so leftover bytes from an earlier
                    ' exchange cannot be read as this reply.
                    COM.WriteTimeout = 2 : COM.ReadTimeout = 1
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(WriteBuff, 0, 8)

                End If
                '不需返回数据的命令
                If ByteNum = 0 Then
                    ' No reply length is known, so the request is only sent. Exit Function returns
                    ' here with a False result and skips the Rw_End step.
                    Exit Function

                End If
                ReDim WriteBuff(ByteNum - 1)
                Tmr_Rxd_Flag = False
                ' The timer sets Tmr_Rxd_Flag after 1000 ms. The loops below wait until a full
                ' reply arrives or that flag is set.
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd.Enabled = True
                If USB_Com Then
                    Do Until Tmr_Rxd_Flag
                        If USB_HID.ReadReport(WriteBuff) Then
                            Exit Do
                        Else
                            Application.DoEvents()
                        End If
                    Loop
                    Tmr_Rxd.Enabled = False
                Else
                    Do Until Tmr_Rxd_Flag
                        ' The serial wait ends only when exactly ByteNum bytes are buffered. After
                        ' a timeout, whatever has arrived is read anyway and then fails the CRC
                        ' check.
                        If COM.BytesToRead = ByteNum Then
                            Exit Do
                        Else
                            Application.DoEvents()
                        End If
                    Loop
                    Tmr_Rxd.Enabled = False
                    COM.Read(WriteBuff, 0, ByteNum)
                    COM.DiscardInBuffer()
                End If
                '计算CRC校验码,若正确则将数据存入InData中
                CRCH = &HFFS : CRCL = &HFFS
                ' CRC is computed over every byte except the last two, then compared with the
                ' received low and high CRC bytes.
                For X = 0 To ByteNum - 3
                    Calc_CRC(WriteBuff(X))
                    Application.DoEvents()
                Next
                '16进制转换为10进制
                BaseIndex = 0

                If (WriteBuff(ByteNum - 2) = CRCL) And (WriteBuff(ByteNum - 1) = CRCH) Then
                    If ComCmd.RConfig Or ComCmd.RModeConfig Then
                        ' Configuration reads share one 91-word InData buffer. Each block's start
                        ' address selects its base offset, so successive blocks do not overwrite
                        ' each other.
                        ReDim Preserve InData(90)

                        Select Case StartAddr
                            Case VoltAddr '1000---->0
                                BaseIndex = 0
                            Case CurrentAddr '1200---->22
                                BaseIndex = CONFIG_PY1
                            Case FreqAddr '1100---->49
                                BaseIndex = CONFIG_PY2
                            Case OutputAddr '1400--->65
                                BaseIndex = CONFIG_PY4
                            Case ModuleAddr '1300---->81
                                BaseIndex = CONFIG_PY5

                            Case Else
                                ' An unrecognised start address during a configuration read sizes
                                ' InData to ByteNum words and stores from index 0.
                                ReDim Preserve InData(ByteNum - 1)
                                BaseIndex = 0
                        End Select
                    Else
                        ' All other reads store into a 398-word buffer starting at index 0. ReDim
                        ' Preserve keeps the words already there.
                        ReDim Preserve InData(397)    '显示数据最多为398
                        BaseIndex = 0
                    End If

                    For X = 0 To DataNum - 1 Step 2
                        ' Reply words are big-endian: bytes 0x12 then 0x34 are stored as 0x1234.
                        InData(BaseIndex + X \ 2 + Lengtemp) = WriteBuff(X + bz)
                        InData(BaseIndex + X \ 2 + Lengtemp) = (InData(BaseIndex + X \ 2 + Lengtemp) << 8) + WriteBuff(X + bz + 1)
                    Next
                    ReadWriteData = True
                End If
                If ReadWriteData Then
                    Exit Do
                Else
                    ' ReTry starts at 3, so a frame with a bad CRC or a timed-out frame is
                    ' attempted at most three times in total.
                    If ReTry > 1 Then
                        ReTry = ReTry - 1
                    Else
                        Exit Do
                    End If
                End If
            Loop
            ' Functions 1, 5 and 6 never chunk. For the others, the remaining length is reduced
            ' and ByteNum is reset to 0 so the next pass recomputes the reply size for the smaller
            ' request.
            If DataLeng > LengCount And Not FunNum = 1 And Not FunNum = 5 And Not FunNum = 6 Then
                Lengtemp = Lengtemp + LengCount
                DataLeng = DataLeng - LengCount
                ByteNum = 0
            Else
                Exit Do
            End If
        Loop
Rw_End:
        ' Also reached through On Error, where ReadWriteData is still False. ComData_Err reports
        ' the outcome of the last transfer.
        If ReadWriteData = False Then ComData_Err = True Else ComData_Err = False
        Com_Hold = False
    End Function
    '读写超时定时器
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Tick
        ' Acts as a one-shot timer: it stops itself after the first tick, and ReadWriteData
        ' re-arms it for each reply.
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

    '生成CRC检验码
    Public Sub Calc_CRC(ByVal Va As Byte)

        ' Feeds one byte into the 16-bit CRC held in CRCH and CRCL. It uses the reflected CRC-16
        ' with polynomial A001 used by Modbus: the register is shifted right once per bit, and
        ' XORed with A001 when the bit shifted out is 1.
        CRCL = CRCL Xor Va
        For Z As Integer = 0 To 7
            If (CRCL And &H1) = 1 Then
                ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor &H1
            Else
                ShiftR(CRCH, CRCL)
            End If
        Next
    End Sub

    '8字节右移
    Public Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)

        ' Shifts the 16-bit value VH:VL right by one bit. Bit 0 of VH moves into bit 7 of VL, and
        ' the high bit of VH becomes 0.
        VL = VL \ 2
        If (VH And &H1) = 1 Then
            VL = VL Or &H80
        End If
        VH = VH \ 2
    End Sub

#Region "溶液配置文件"

    '界面语言配置
    Public Function Info(ByVal inftxt As info_Text) As String
        ' InitValue(1) = 0 selects the Chinese text table. Any other value selects the English
        ' one.
        If InitValue(1) = 0 Then
            Return (info_Text_C(inftxt))
        Else
            Return (info_Text_E(inftxt))
        End If
    End Function

    '设置某一位的值(a-当前值,b-需设置的值,c-设置位,c+1起b-bit-->c,c+1起a-bit-->>a-bit)
    Public Function ValueSet(ByVal a As UInt16, ByVal b As UInt16, ByVal c As UInt16) As UInt16
        ' d is &HFFF0, so the 4-bit field at bit c is cleared, b is added into it, and the bits
        ' below c are kept. Example: a = &H1234, b = 5, c = 4 gives &H1254.
        Dim d As UInt16 = &HF
        d = Not d

        Return (((a >> (c And &HF) And d) + b) << (c And &HF)) + a Mod 2 ^ c
    End Function

    '设置某一位的值
    Public Function BitSet(ByVal Checked As Boolean, ByVal a As UInt16, ByVal b As UInt16) As UInt16
        ' Sets bit b of a when Checked is True and clears it otherwise. Only the low 4 bits of b
        ' are used, so b counts from 0 to 15.
        Return IIf(Checked = True, a Or (1 << (b And &HF)), a And Not (1 << (b And &HF)))
    End Function
    '数字量显示N_1
    Public Sub DigitalDisplayN(ByRef Pbox As Windows.Forms.PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        ' Shows the closed switch image when bit bit1 of Bit is 1, and the open switch image
        ' otherwise.
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub

    '模拟量2-D显示
    Public Sub LedDisplay(ByRef Pbox As Windows.Forms.PictureBox, ByVal Bit As UInt16)
        ' Lights the red lamp when the flat bit number Bit is set in BitData, as decoded by
        ' BitState.
        If BitState(Bit) Then
            Pbox.Image = My.Resources.Red_Light

        Else
            Pbox.Image = My.Resources.Red_Ulight
        End If
    End Sub

    '模拟量2-D显示 Bit为8个一组
    Public Function BitState(ByVal D As UInt16) As Boolean
        ' D \ 16 selects the word in BitData and D Mod 16 the position within it. Positions 0 to 7
        ' map to word bits 8 to 15 and positions 8 to 15 map to bits 0 to 7, so the bytes are
        ' counted high byte first. Example: D = &H13 tests bit 11 of BitData(1).
        If (D Mod &H10) < &H8 Then

            Return IIf(((BitData(D \ &H10) >> ((D Mod &H10) + &H8) And 1) = 1), True, False)

        Else

            Return IIf(((BitData(D \ &H10) >> ((D Mod &H10) - 8) And 1) = 1), True, False)
        End If
    End Function

    '模拟量2-D显示(三色) 1-Green 2-Yellow 其他-Red
    Public Sub LedDisplayN_3c(ByRef Pbox As Windows.Forms.PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16, ByVal Color As UInt16)
        ' The bit chooses lit or unlit, and Color chooses the hue: 1 is green, 2 is yellow, and
        ' any other value is red.
        If BitDataN(Bit, bit1) Then
            If Color = 1 Then
                Pbox.Image = My.Resources.Green_Light
            ElseIf Color = 2 Then
                Pbox.Image = My.Resources.Yellow_Light
            Else
                Pbox.Image = My.Resources.Red_Light
            End If
        Else
            If Color = 1 Then
                Pbox.Image = My.Resources.Green_Ulight
            ElseIf Color = 2 Then
                Pbox.Image = My.Resources.Yellow_Ulight
            Else
                Pbox.Image = My.Resources.Red_Ulight
            End If
        End If
    End Sub

    '模拟量2-D显示_Red 
    Public Sub LedDisplayN_Red(ByRef Pbox As Windows.Forms.PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)

        ' Red lamp driven by bit bit1 of Bit.
        If BitDataN(Bit, bit1) Then

            Pbox.Image = My.Resources.Red_Light

        Else

            Pbox.Image = My.Resources.Red_Ulight

        End If
    End Sub

    '模拟量2-D显示_Yellow 
    Public Sub LedDisplayN_Yellow(ByRef Pbox As Windows.Forms.PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)

        ' Yellow lamp driven by bit bit1 of Bit.
        If BitDataN(Bit, bit1) Then

            Pbox.Image = My.Resources.Yellow_Light

        Else

            Pbox.Image = My.Resources.Yellow_Ulight

        End If
    End Sub

    '模拟量2-D显示_Green
    Public Sub LedDisplayN_Green(ByRef Pbox As Windows.Forms.PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)

        ' Green lamp driven by bit bit1 of Bit.
        If BitDataN(Bit, bit1) Then

            Pbox.Image = My.Resources.Green_Light

        Else

            Pbox.Image = My.Resources.Green_Ulight

        End If
    End Sub

    '模拟量2-D显示_Green
    Public Sub LedDisplayN_Green_L(ByRef Pbox As Windows.Forms.Button, ByVal Bit As UInt16, ByVal bit1 As UInt16)

        ' Overload for a Button: the lamp is drawn as BackgroundImage, so the button's own text
        ' and image stay in place.
        If BitDataN(Bit, bit1) Then

            Pbox.BackgroundImage = My.Resources.LED_Light_G

        Else

            Pbox.BackgroundImage = My.Resources.LED_Ulight_G

        End If
    End Sub
    '模拟量2-D显示_Green
    Public Sub LedDisplayN_Green_L(ByRef Pbox As Windows.Forms.PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)

        ' PictureBox overload of the same green LED display.
        If BitDataN(Bit, bit1) Then

            Pbox.Image = My.Resources.LED_Light_G

        Else

            Pbox.Image = My.Resources.LED_Ulight_G

        End If
    End Sub


    ''' <summary>
    ''' True when bit d1 of D is 1. Only the low 4 bits of d1 are used.
    ''' </summary>
    Public Function BitDataN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean

        Return IIf(((D >> (d1 And &HF) And 1) = 1), True, False)
    End Function
    ''' <summary>
    ''' Only record type 4 has a name; the index is offset by &amp;H10 into GetActionName. All other
    ''' types return a single space.
    ''' </summary>
    Public Function AlarmLogName(ByVal num As Byte, ByVal Num1 As Byte) As String

        Select Case num
            Case 4 '报警数据
                Return GetActionName(Num1 + &H10)
            Case Else
                Return (" ")
        End Select
    End Function

    ''' <summary>
    ''' Record type 0 maps codes 0 to 11 to an event text in the current language. Other codes, or a
    ''' language other than 0 or 1, give an empty string. Other record types give a single space.
    ''' </summary>
    Public Function EventLogName(ByVal num As Byte, ByVal Num1 As Byte) As String

        Dim str As String = ""
        Select Case num
            Case 0 '事件记录
                If InitValue(1) = 0 Then
                    Select Case Num1
                        Case 0
                            str = "半自动开机"
                        Case 1
                            str = "半自动停机"
                        Case 2
                            str = "自动开机"
                        Case 3
                            str = "自动停机"
                        Case 4
                            str = "发电合闸"
                        Case 5
                            str = "发电分闸"
                        Case 6
                            str = "重载1询问"
                        Case 7
                            str = "重载2询问"
                        Case 8
                            str = "重载3询问"
                        Case 9
                            str = "非重要负载1脱扣"
                        Case 10
                            str = "非重要负载2脱扣"
                        Case 11
                            str = "非重要负载3脱扣"
                    End Select
                ElseIf InitValue(1) = 1 Then
                    Select Case Num1
                        Case 0
                            str = "Semi Auto Start"
                        Case 1
                            str = "Semi Auto Stop"
                        Case 2
                            str = "Auto Start"
                        Case 3
                            str = "Auto Stop"
                        Case 4
                            str = "Gen Closed"
                        Case 5
                            str = "Gen Opened"
                        Case 6
                            str = "HC 1 Inquirer"
                        Case 7
                            str = "HC 2 Inquirer"
                        Case 8
                            str = "HC 3 Inquirer"
                        Case 9
                            str = "Not Important 1 Trip"
                        Case 10
                            str = "Not Important 2 Trip"
                        Case 11
                            str = "Not Important 3 Trip"
                    End Select
                End If
                Return (str)
            Case Else
                Return (" ")
        End Select

    End Function


#Region "文字库相关"

    '读取字库文件
    Public Sub ReadWords()
        Dim FlNum As Short
        Dim FilePath As String
        Dim tmp As String = ""
        Dim WordSwich As Boolean = False
        Dim ReadEnd As Boolean

        Try
            FilePath = Application.StartupPath & "\fonts.h"
            FlNum = FreeFile()
            FileOpen(FlNum, FilePath, OpenMode.Input)
            StrWord = ""
            Do While Not (EOF(FlNum)) = True '逐行读取字库文件
                My.Application.DoEvents()
                Input(FlNum, tmp)
                If Not ReadEnd Then
                    If InStr(tmp, ("/*")) > 0 Then
                        WordSwich = True
                    ElseIf WordSwich Then
                        If InStr(tmp, ("*/")) > 0 Then
                            WordSwich = False
                            ReadEnd = True
                            Exit Do
                        End If
                        StrWord = StrWord & Trim(tmp)
                    End If
                End If
            Loop
            FileClose(FlNum)
        Catch ex As Exception
            ' On a read error, StrWord keeps whatever was gathered before the failure.
            MsgBox(Info(info_Text.字库不正确_请与厂家联系), MsgBoxStyle.Critical)
            FileClose(FlNum)
        End Try

    End Sub
   
    ''' <summary>
    ''' Drops the first four characters of the output item text in the current language.
    ''' </summary>
    Public Function OutItemStr(ByVal data As UInt16) As String
        Dim str As String

        If InitValue(1) = 0 Then
            str = Output_C(data).Substring(4)

        Else
            str = Output_E(data).Substring(4)
        End If
        Return str
    End Function

    ''' <summary>
    ''' Drops the first three characters of the input item text. If the lookup or Substring throws,
    ''' entry 0 is used instead.
    ''' </summary>
    Public Function DInItemStr(ByVal data As UInt16) As String
        Dim str As String
        Try
            If InitValue(1) = 0 Then
                str = Input_C(data).Substring(3)
            Else
                str = Input_E(data).Substring(3)
            End If
        Catch Ex As Exception
            If InitValue(1) = 0 Then
                str = Input_C(0).Substring(3)
            Else
                str = Input_E(0).Substring(3)
            End If
        End Try

        Return str
    End Function
#End Region

    '根据每次查询的时间和发电机组所处的状态计算 日期 时间   multiple倍数
    Public Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1) As String

        ' tmp is a Decimal, so fractions from multiple survive into the seconds part: Sec = 5 with
        ' multiple 0.5 gives "2.5s". Below a day, zero minutes or zero seconds are left out: 3725
        ' gives "1h 2min 5s" and 7200 gives "2h ". From one day up every unit is shown: 90061
        ' gives "1d 1h 1min 1s".
        Dim tmp As Decimal = multiple * Sec
        '当日期等于0时不显示日期 小时等于0不显示小时
        If tmp < 60 Then
            Return (tmp & "s")
        ElseIf tmp < 3600 Then
            If (tmp Mod 60) = 0 Then
                Return (Int(tmp) \ 60 & "min ")
            Else
                Return (Int(tmp) \ 60 & "min " & tmp Mod 60 & "s")
            End If
        ElseIf tmp < 86400 Then
            If (Int(tmp Mod 3600) \ 60) = 0 Then
                If (tmp Mod 3600) Mod 60 = 0 Then
                    Return (Int(tmp) \ 3600 & "h ")
                Else
                    Return (Int(tmp) \ 3600 & "h " & (tmp Mod 3600) Mod 60 & "s")
                End If
            Else
                If (tmp Mod 3600) Mod 60 = 0 Then
                    Return (Int(tmp) \ 3600 & "h " & Int(tmp Mod 3600) \ 60 & "min ")
                Else
                    Return (Int(tmp) \ 3600 & "h " & Int(tmp Mod 3600) \ 60 & "min " & (tmp Mod 3600) Mod 60 & "s")
                End If
                 
            End If

        Else

            Return (Int(tmp) \ 86400 & "d " & Int(tmp Mod 86400) \ 3600 & "h " & Int(tmp Mod 86400 Mod 3600) \ 60 & "min " & tmp Mod 86400 Mod 3600 Mod 60 & "s")
        End If

    End Function

    '语言设置
    Public Sub changeLanguage(ByVal languageName As String, ByVal frm As Form)
        ' Applies the language to the form and then to each of its MDI children. Any exception is
        ' passed on to the caller.
        Try
            LanguageHelper.SetLanguage(languageName, frm)
            Dim childFrm As Form
            For Each childFrm In frm.MdiChildren
                LanguageHelper.SetLanguage(languageName, childFrm)
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

#Region "初始化数据"
    '初始化读入
    Public Sub ReadInitValue()
        ' When Init.ini is missing, defaults are used: HMP300, USB, 9600, and a language taken
        ' from the UI culture (0 for a "zh" culture, otherwise 1).
        Dim tmp As String = ""
        Dim FilePath As String
        Dim i As Byte, FlNum As Integer
        FilePath = Application.StartupPath & "\Init.ini"
        '如果无此文件,用默认值
        If Not File.Exists(FilePath) Then
            InitValue(0) = "HMP300"
            InitValue(2) = "USB"
            InitValue(3) = "9600"
            If Mid(Thread.CurrentThread.CurrentUICulture.CompareInfo.Name, 1, 2) = "zh" Then
                InitValue(1) = 0
            Else
                InitValue(1) = 1
            End If

        Else
            '读取配备文件内容
            Try
                FlNum = FreeFile()
                FileOpen(FlNum, FilePath, OpenMode.Input)
                '逐行读取配置文件
                Do While Not (EOF(FlNum)) = True
                    ' Each field is stored by position. Only the text after the first "=" is kept,
                    ' so the labels are ignored and the order of lines must match the order
                    ' SaveConfig writes.
                    Input(FlNum, tmp)
                    tmp = tmp.Substring(tmp.IndexOf("=") + 1)
                    InitValue(i) = tmp
                    i += 1
                Loop
                FileClose(FlNum)
                '默认口令
                OperatePW(0, 0) = InitValue(4)
                OperatePW(0, 1) = InitValue(5)
                OperatePW(1, 0) = InitValue(6)

                '语言为中英文之外的,配置为英文
                If InitValue(1) <> 0 And InitValue(1) <> 1 Then
                    InitValue(1) = 1
                End If
            Catch ex As Exception
                ' A read error falls back to the same defaults. Exit Sub then skips the password
                ' step below, and any values already read before the error stay in InitValue.
                FileClose(FlNum)
                InitValue(0) = "HMP300"
                InitValue(2) = "USB"
                InitValue(3) = "9600"
                If Mid(Thread.CurrentThread.CurrentUICulture.CompareInfo.Name, 1, 2) = "zh" Then
                    InitValue(1) = 0
                Else
                    InitValue(1) = 1
                End If
                Exit Sub
            End Try
        End If
        '每次默认登陆不应有密码
        If OperatePW(0, 0) Is Nothing Then OperatePW(0, 0) = ""
        If OperatePW(0, 1) Is Nothing Then OperatePW(0, 1) = ""
        If OperatePW(1, 0) Is Nothing Then OperatePW(1, 0) = ""
    End Sub


    '保存初始化数据
    Public Sub SaveConfig()
        ' Copies the passwords into InitValue(4) to (6), then writes one "label=value" line per
        ' InitStr entry. The labels follow the current language, but ReadInitValue only reads the
        ' values.
        Dim tmp As String = "", FilePath As String
        Dim i As Byte
        Dim FlNm As Integer
        FilePath = Application.StartupPath & "\Init.ini"
        FlNm = FreeFile()
        FileOpen(FlNm, FilePath, OpenMode.Output)
        InitValue(4) = OperatePW(0, 0)
        InitValue(5) = OperatePW(0, 1)
        InitValue(6) = OperatePW(1, 0)
        If InitValue(1) = 0 Then
            InitStr(0) = "模块"
            InitStr(1) = "语言"
            InitStr(2) = "端口"
            InitStr(3) = "波特率"
            InitStr(4) = "技术员1"
            InitStr(5) = "技术员2"
            InitStr(6) = "工程师"
        ElseIf InitValue(1) = 1 Then
            InitStr(0) = "Module"
            InitStr(1) = "Languange"
            InitStr(2) = "COM"
            InitStr(3) = "Baud Rate"
            InitStr(4) = "Technician1"
            InitStr(5) = "Technician2"
            InitStr(6) = "Engineer"
        End If


        For i = 0 To UBound(InitStr, 1)
            Print(FlNm, InitStr(i) & "=" & InitValue(i) & Chr(13) & Chr(10))
        Next
        FileClose(FlNm)
    End Sub

#End Region


#Region "参数设置 字符转换"
    '从文件中获取字符"X"
    '取16位码（用于参数设置）
    '取到的字符全部转换为中文字符
    Public Function Get_Str_Name(ByVal str_Num As Integer, Optional ByVal Config_flag As Byte = 0) As String
        ' Decodes the 10 words starting at str_Num into a trimmed string. Config_flag 0 reads
        ' InitConfig, 1 reads ModConfig, and any other value reads IndataConfig.
        Dim i As Byte = 0
        Dim str As UInt16 = 0
        Dim temp As UInt16 = 0
        Dim Config_Value As UInt16 = 0
        Dim Name As String = ""
        Name = ""
        Get_Str_Name = Name
        i = 0
        Do Until Not (i <= 9)
            '获取相应的16位编码
            Select Case Config_flag
                Case 0
                    Config_Value = InitConfig(str_Num + i)
                Case 1
                    Config_Value = ModConfig(str_Num + i)
                Case Else
                    Config_Value = IndataConfig(str_Num + i)
            End Select

            ' Swaps the bytes so the character stored in a word's low byte comes first. Example:
            ' stored &H4241 becomes &H4142 and decodes to "AB".
            str = ((Config_Value And 255) * 256) + (Config_Value >> 8)    '高低颠倒
            If temp = 0 Then
                ' A byte of 250 or more starts a two-byte code. The StrWord index is (byte - 250)
                ' * 256 + next byte, and Mid is 1-based, hence + 1. Example: stored &H05FA gives
                ' index 5, the sixth character.
                If str >= 64000 Then 'HMP3000 可显示的中文数量为>=63L   >=(65535-9*63)
                    Config_Value = CType(CType((str >> 8), Byte) - 250, UInt16) * 256 + (str And 255)
                    Name = Name & Mid(StrWord, Config_Value + 1, 1)
                Else
                    Name = Name & Chr(str >> 8)
                    If (str And 255) >= 250 Then               'HMP3000  可显示的中文数量为>=63L
                        ' A lead byte in the second position of a word is held in temp and paired
                        ' with the first byte of the next word.
                        temp = str And 255
                    Else
                        Name = Name & Chr(str And 255)
                        temp = 0
                    End If
                End If

            Else
                Config_Value = CType((temp - 250), UInt16) * 256 + (str >> 8)
                Name = Name & Mid(StrWord, Config_Value + 1, 1)
                If (str And 255) >= 250 Then                 'HMP3000  可显示的中文数量为>=63L
                    temp = str And 255
                Else
                    Name = Name & Chr(str And 255)
                    temp = 0
                End If
            End If
            i = i + 1
        Loop
        Get_Str_Name = Trim(Name)
    End Function
    '放置字符"InString"
    Public Sub Set_Str_Name(ByVal str_Num As Integer, _
     ByVal str As String, Optional ByVal Indata_fig As Byte = 0)
        ' Encodes str into exactly 10 words at str_Num, the inverse of Get_Str_Name. Bytes are
        ' paired into words: Code_A becomes the low byte and Code_H the high byte, and &H1FF marks
        ' a byte slot that is still empty.
        Dim str_1 As String = "" '处理后字符

        Dim L_tmp As UInt16
        Dim Code_H As UInt16
        Dim Code_A As UInt16 = &H1FF
        Dim Code_C As UInt16 = &H1FF

        Dim Str_n As UInt16
        Dim Str_i As Integer

        '处理待处理字符
        L_tmp = 0
        If Len(str) > 0 Then
            str = Trim(str)
            For Str_n = 1 To Len(str)
                str_1 = Mid(str, Str_n, 1)
                '获取字符的高低 Code_H Code_L
                If Asc(str_1) >= 128 Or Asc(str_1) < 0 Then
                    ' A non-ASCII character becomes its zero-based StrWord index, split into a
                    ' lead byte (index >> 8) + 250 and a trail byte (index And 255). A character
                    ' missing from the font becomes two spaces.
                    Code_H = InStr(StrWord, str_1, CompareMethod.Text)
                    If Code_H = 0 Then
                        Code_H = &H20
                        Code_C = &H20
                    Else
                        Code_H = Code_H - 1                       '获取字符串中序号,有一个字符为0,用序号-1标记
                        '获取文字编码高+250
                        Code_C = Code_H And 255                    '低位,为毫求余数,无意义
                        Code_H = (Code_H >> 8) + 250               '高位,为商
                    End If
                Else
                    Code_H = Asc(str_1)
                    Code_C = &H1FF
                End If
                '获取最大值Code_H=0,低=0,高,没有低=0ff,1ff什么都不是
                '最大值放第一个,次大放第二个依次
                If Code_A = &H1FF Then                             '未赋值
                    Code_A = Code_H
                    Code_H = Code_C
                    Code_C = &H1FF
                End If
                If Code_H <> &H1FF Then

                    '增加判断中文还是ASCII转换>9个字符的字符
                    If L_tmp = 9 Then
                        If Code_H >= 250 Then
                            Code_H = &H20
                        End If
                    End If
                    Select Case Indata_fig
                        Case 0
                            InitConfig(str_Num + L_tmp) = (Code_H << 8) + Code_A
                        Case 1
                            ModConfig(str_Num + L_tmp) = (Code_H << 8) + Code_A
                        Case Else
                            IndataConfig(str_Num + L_tmp) = (Code_H << 8) + Code_A
                    End Select
                    ' Ten words have been written, so any remaining characters are dropped.
                    If L_tmp >= 9 Then                             '最大字符设置

                        Exit Sub
                    End If
                    Code_A = Code_C                                '不为空时1ff赋第一个
                    Code_H = &H1FF                                 '不为空时Code_H赋为1FF
                    Code_C = &H1FF
                    L_tmp = L_tmp + 1                              ' 依次加一
                End If
            Next
            ' A leftover single byte is paired with a space. The remaining words up to index 9 are
            ' then filled with &H2020.
            If Code_A = &H1FF Then Code_A = &H20                    '无用字符设为空格
            Code_H = &H20                                           '次大设为空格
            Code_C = &H20
            For Str_i = L_tmp To 9
                Select Case Indata_fig

                    Case 0
                        InitConfig(str_Num + Str_i) = (Code_H << 8) + Code_A
                    Case 1
                        ModConfig(str_Num + Str_i) = (Code_H << 8) + Code_A
                    Case Else
                        IndataConfig(str_Num + Str_i) = (Code_H << 8) + Code_A
                End Select
                Code_A = &H20                                   '字符是空格
            Next
        Else
            ' An empty input stores ten words of two spaces each.
            For Str_n = 0 To 9
                Select Case Indata_fig

                    Case 0
                        InitConfig(str_Num + Str_n) = &H2020
                    Case 1
                        ModConfig(str_Num + Str_n) = &H2020
                    Case Else
                        IndataConfig(str_Num + Str_n) = &H2020
                End Select
            Next
        End If
    End Sub

    '除去非法字符
    Public Function Str_sd(ByVal Name_Costom As String, Optional ByVal Display_Bool As Boolean = True) As String
        ' Keeps ASCII characters and non-ASCII characters found in StrWord. Missing characters are
        ' removed and, when Display_Bool is True, listed together in a single message.
        Dim i As Integer
        Dim Str_Char As String = ""
        Dim Str_Missing As String = ""
        Dim Str_Kept As String = ""
        For i = 1 To Len(Name_Costom)
            Str_Char = Mid(Name_Costom, i, 1)
            If Str_Char = "" Then
            ElseIf Asc(Str_Char) < 0 Or Asc(Str_Char) > 128 Then '得到中文字符 Basic默认为Unicode编码 
                If InStr(StrWord, Str_Char, CompareMethod.Text) = 0 Then
                    Str_Missing = Str_Missing & Str_Char
                Else
                    Str_Kept = Str_Kept & Str_Char
                End If
            Else
                Str_Kept = Str_Kept & Str_Char
            End If
        Next
        If Len(Str_Missing) > 0 And Display_Bool Then MsgBox(" <" & Str_Missing & ">" & Info(info_Text.字符不存在_请选用其它字符), MsgBoxStyle.Information)
        Return Str_Kept
    End Function
#End Region

#Region "小数点转换"

    '根据传感器编号,不同传感器的数值及小数点偏移量处理
    Public Function Get_Sensor_DisData(ByVal Config_Sensor_Num As UInt16, ByVal Data_Num As UInt16) As String
        '1-压力  2-温度  3-百分比  5-整数  6-1位小数  7-两位小数
        Select Case Config_Sensor_Num
            ' Temperature is signed through Cint16 and converted with F = 32 + C * 1.8. Example:
            ' &HFFF6 gives -10°C and 14°F. &H7FFF and &H7FFE are shown as "++++" and "####".
            Case 2 '温度 °C/°F
                If Data_Num = &H7FFF Then
                    Return ("++++" & "°C," & "++++" & "°F")
                ElseIf Data_Num = &H7FFE Then
                    Return ("####" & "°C," & "####" & "°F")
                Else
                    Return (Cint16(Data_Num) & "°C," & Format((32 + Cint16(Data_Num) * 1.8), "###") & "°F")
                End If
            ' Pressure in kPa, with bar = kPa / 100 and psi = kPa * 0.145. Example: 250 gives
            ' "250kPa,2.50Bar,36.25Psi".
            Case 1 '压力 kPa/Bar/Psi
                If Data_Num = &H7FFF Then
                    Return ("++++" & "kPa," & "++++" & "Bar," & "++++" & "Psi")
                ElseIf Data_Num = &H7FFE Then
                    Return ("####" & "kPa," & "####" & "Bar," & "####" & "Psi")
                Else
                    Return (Data_Num & "kPa," & Format((Data_Num / 100), "0.00") & "Bar," & Format((Data_Num * 0.145), "0.00") & "Psi")
                End If
            Case 3 '百分比
                If Data_Num = &H7FFF Then
                    Return ("++++" & "%")
                ElseIf Data_Num = &H7FFE Then
                    Return ("####" & "%")
                Else
                    Return (Data_Num & "%")
                End If
            ' For types 5, 6 and 7 the markers are &H7FFF, shown as "+ + +", and &HFFFF, shown as
            ' "x x x".
            Case 5
                If Data_Num = &H7FFF Then
                    Return ("+ + +")
                ElseIf Data_Num = &HFFFF Then
                    Return ("x x x")
                Else
                    Return (Data_Num)
                End If
            Case 6 '1位小数
                If Data_Num = &H7FFF Then
                    Return ("+ + +")
                ElseIf Data_Num = &HFFFF Then
                    Return ("x x x")
                Else
                    ' One implied decimal place: 123 displays as "12.3".
                    Return (Format((Data_Num / 10), "#0.0"))
                End If
            Case 7 '两位小数
                If Data_Num = &H7FFF Then
                    Return ("+ + +")
                ElseIf Data_Num = &HFFFF Then
                    Return ("x x x")
                Else
                    ' Two implied decimal places: 123 displays as "1.23".
                    Return (Format((Data_Num / 100), "#0.00"))
                End If
            Case Else
                ' Any other sensor type, including 4, gives an empty string.
                Return ("")
        End Select

    End Function
#End Region

End Module
