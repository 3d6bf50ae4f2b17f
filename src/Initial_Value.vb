' Builds lookup tables that a display reads by index: alarm labels and alarm kind codes for 144
' status bits, and parameter labels and factory defaults for 91 configuration slots. AlarmName and
' Fun_Name_init choose Chinese or English text from InitValue(1), so that value has to be set
' before they run. Any value other than 0 or 1 leaves their arrays freshly resized and full of
' Nothing. AlarmName and HGM_Action_Init fill parallel arrays over the same slots 0–143, and
' Fun_Name_init and InitConfig_Init fill parallel arrays at the same CONFIG_PY offsets, so a label
' and its kind or default share one index. Each routine starts with ReDim without Preserve, so
' calling it again throws away whatever its array held before.
Imports Mod_Enum
Module Initial_Value

    ''' <summary>
    ''' Fills GetActionName with one label per alarm bit, 16 bits per status word, at slot 16 × word
    ''' + bit. For example, bit 6 of word 1 lands at 16 + 6 = 22, which the English branch labels
    ''' "Over Current". Both branches put the common alarm labels in slots 0–15.
    ''' </summary>
    Public Sub AlarmName()
        Dim index As Integer = 0
        ' Upper bound 143 gives 144 slots, nine 16-bit words. Because ReDim discards the old
        ' labels, calling this again after changing InitValue(1) rebuilds the whole table in the
        ' other language.
        ReDim GetActionName(143)
        ' Chinese branch: only the first 16 labels are written literally, and the other 128 slots
        ' are filled from the JianKong1 to JianKong8 enums.
        If InitValue(1) = 0 Then
            GetActionName(index + 0) = "公共报警"
            GetActionName(index + 1) = "公共警告报警"
            GetActionName(index + 2) = "公共跳闸报警"
            GetActionName(index + 3) = "Reserved"
            GetActionName(index + 4) = "Reserved"
            GetActionName(index + 5) = "Reserved"
            GetActionName(index + 6) = "Reserved"
            GetActionName(index + 7) = "Reserved"
            GetActionName(index + 8) = "Reserved"
            GetActionName(index + 9) = "Reserved"
            GetActionName(index + 10) = "Reserved"
            GetActionName(index + 11) = "Reserved"
            GetActionName(index + 12) = "Reserved"
            GetActionName(index + 13) = "Reserved"
            GetActionName(index + 14) = "Reserved"
            GetActionName(index + 15) = "Reserved"
            index = 1
            For i As Integer = 0 To 15
                ' Enum.GetName returns the name of the member whose value is i, or Nothing when
                ' the enum has no such member, so a bit with no member stays blank. Only members
                ' valued 0 to 15 are ever read. Example: a JianKong3 member with value 5 goes to
                ' slot 48 + 5 = 53.
                GetActionName(16 + i) = System.Enum.GetName(GetType(JianKong1), i)
                GetActionName(32 + i) = System.Enum.GetName(GetType(JianKong2), i)
                GetActionName(48 + i) = System.Enum.GetName(GetType(JianKong3), i)
                GetActionName(64 + i) = System.Enum.GetName(GetType(JianKong4), i)
                GetActionName(80 + i) = System.Enum.GetName(GetType(JianKong5), i)
                GetActionName(96 + i) = System.Enum.GetName(GetType(JianKong6), i)
                GetActionName(112 + i) = System.Enum.GetName(GetType(JianKong7), i)
                GetActionName(128 + i) = System.Enum.GetName(GetType(JianKong8), i)
            Next
        ElseIf InitValue(1) = 1 Then
            ' English common labels take slots 0–2, the same positions as the three common labels
            ' in the Chinese branch, and slots 3–15 are reserved.
            GetActionName(index + 0) = "Common Alarm"
            GetActionName(index + 1) = "Common Warn"
            GetActionName(index + 2) = "Common Trip"
            GetActionName(index + 3) = "Reserved"
            GetActionName(index + 4) = "Reserved"
            GetActionName(index + 5) = "Reserved"
            GetActionName(index + 6) = "Reserved"
            GetActionName(index + 7) = "Reserved"
            GetActionName(index + 8) = "Reserved"
            GetActionName(index + 9) = "Reserved"
            GetActionName(index + 10) = "Reserved"
            GetActionName(index + 11) = "Reserved"
            GetActionName(index + 12) = "Reserved"
            GetActionName(index + 13) = "Reserved"
            GetActionName(index + 14) = "Reserved"
            GetActionName(index + 15) = "Reserved"
            ' Each block is 16 slots, and every "index += 16" moves to the next one: trips at 16,
            ' warnings at 32, reserved blocks at 48, 64 and 80, outputs at 112 (status word 7, as in
            ' the Chinese table), reserved at 128. The values ActionType assigns rely on these starts.
            index = 16
            ' Trip block, slots 16–31. Bit positions here don't always match the warning block:
            ' Over Current is bit 6 here, while Over Current Warn is bit 7 below. Look up each bit
            ' by its own slot rather than assuming warn and trip pairs share an offset.
            GetActionName(index + 0) = "Over Volt Trip"
            GetActionName(index + 1) = "Under Volt Trip"
            GetActionName(index + 2) = "Loss Of Phase Trip"
            GetActionName(index + 3) = "Phase Sequence Wrong"
            GetActionName(index + 4) = "Over Frequency Trip"
            GetActionName(index + 5) = "Under Frequency Trip"
            GetActionName(index + 6) = "Over Current"
            GetActionName(index + 7) = "Reserved"
            GetActionName(index + 8) = "Over Power Trip"
            GetActionName(index + 9) = "Reserved"
            GetActionName(index + 10) = "Reverse Power Trip"
            GetActionName(index + 11) = "Reserved"
            GetActionName(index + 12) = "Reserved"
            GetActionName(index + 13) = "Reserved"
            GetActionName(index + 14) = "Reserved"
            GetActionName(index + 15) = "Reserved"
            index += 16
            ' Warning block, slots 32–47. HGM_Action_Init gives these slots kind "2" and gives the
            ' trip slots 16–31 kind "1", so moving a label to another block also changes its kind.
            GetActionName(index + 0) = "Over Volt Warn"
            GetActionName(index + 1) = "Under Volt Warn"
            GetActionName(index + 2) = "Reserved"
            GetActionName(index + 3) = "Reserved"
            GetActionName(index + 4) = "Over Frequency Warn"
            GetActionName(index + 5) = "Under Frequency Warn"
            GetActionName(index + 6) = "Reserved"
            GetActionName(index + 7) = "Over Current Warn"
            GetActionName(index + 8) = "Reserved"
            GetActionName(index + 9) = "Over Power Warn"
            GetActionName(index + 10) = "Reserved"
            GetActionName(index + 11) = "Reverse Power Warn"
            GetActionName(index + 12) = "Reserved"
            GetActionName(index + 13) = "Reserved"
            GetActionName(index + 14) = "Reserved"
            GetActionName(index + 15) = "Reserved"
            index += 16
            ' Slots 48–95 form three reserved blocks. They are still labelled, so a lookup there
            ' returns text instead of Nothing.
            GetActionName(index + 0) = "Reserved"
            GetActionName(index + 1) = "Reserved"
            GetActionName(index + 2) = "Reserved"
            GetActionName(index + 3) = "Reserved"
            GetActionName(index + 4) = "Reserved"
            GetActionName(index + 5) = "Reserved"
            GetActionName(index + 6) = "Reserved"
            GetActionName(index + 7) = "Reserved"
            GetActionName(index + 8) = "Reserved"
            GetActionName(index + 9) = "Reserved"
            GetActionName(index + 10) = "Reserved"
            GetActionName(index + 11) = "Reserved"
            GetActionName(index + 12) = "Reserved"
            GetActionName(index + 13) = "Reserved"
            GetActionName(index + 14) = "Reserved"
            GetActionName(index + 15) = "Reserved"
            index += 16
            GetActionName(index + 0) = "Reserved"
            GetActionName(index + 1) = "Reserved"
            GetActionName(index + 2) = "Reserved"
            GetActionName(index + 3) = "Reserved"
            GetActionName(index + 4) = "Reserved"
            GetActionName(index + 5) = "Reserved"
            GetActionName(index + 6) = "Reserved"
            GetActionName(index + 7) = "Reserved"
            GetActionName(index + 8) = "Reserved"
            GetActionName(index + 9) = "Reserved"
            GetActionName(index + 10) = "Reserved"
            GetActionName(index + 11) = "Reserved"
            GetActionName(index + 12) = "Reserved"
            GetActionName(index + 13) = "Reserved"
            GetActionName(index + 14) = "Reserved"
            GetActionName(index + 15) = "Reserved"
            index += 16
            GetActionName(index + 0) = "Reserved"
            GetActionName(index + 1) = "Reserved"
            GetActionName(index + 2) = "Reserved"
            GetActionName(index + 3) = "Reserved"
            GetActionName(index + 4) = "Reserved"
            GetActionName(index + 5) = "Reserved"
            GetActionName(index + 6) = "Reserved"
            GetActionName(index + 7) = "Reserved"
            GetActionName(index + 8) = "Reserved"
            GetActionName(index + 9) = "Reserved"
            GetActionName(index + 10) = "Reserved"
            GetActionName(index + 11) = "Reserved"
            GetActionName(index + 12) = "Reserved"
            GetActionName(index + 13) = "Reserved"
            GetActionName(index + 14) = "Reserved"
            GetActionName(index + 15) = "Reserved"
            index += 32
            ' Skips the reserved block of word 6: outputs start at slot 112 (word 7). Only four are named.
            GetActionName(index + 0) = "Output 1"
            GetActionName(index + 1) = "Output 2"
            GetActionName(index + 2) = "Output 3"
            GetActionName(index + 3) = "Output 4"
            GetActionName(index + 4) = "Reserved"
            GetActionName(index + 5) = "Reserved"
            GetActionName(index + 6) = "Reserved"
            GetActionName(index + 7) = "Reserved"
            GetActionName(index + 8) = "Reserved"
            GetActionName(index + 9) = "Reserved"
            GetActionName(index + 10) = "Reserved"
            GetActionName(index + 11) = "Reserved"
            GetActionName(index + 12) = "Reserved"
            GetActionName(index + 13) = "Reserved"
            GetActionName(index + 14) = "Reserved"
            GetActionName(index + 15) = "Reserved"
            index += 16
            ' Last block: index is 128 here, and index + 15 = 143 is the highest slot the ReDim
            ' allows. A further block would throw IndexOutOfRangeException unless the ReDim bound
            ' grows too.
            GetActionName(index + 0) = "Reserved"
            GetActionName(index + 1) = "Reserved"
            GetActionName(index + 2) = "Reserved"
            GetActionName(index + 3) = "Reserved"
            GetActionName(index + 4) = "Reserved"
            GetActionName(index + 5) = "Reserved"
            GetActionName(index + 6) = "Reserved"
            GetActionName(index + 7) = "Reserved"
            GetActionName(index + 8) = "Reserved"
            GetActionName(index + 9) = "Reserved"
            GetActionName(index + 10) = "Reserved"
            GetActionName(index + 11) = "Reserved"
            GetActionName(index + 12) = "Reserved"
            GetActionName(index + 13) = "Reserved"
            GetActionName(index + 14) = "Reserved"
            GetActionName(index + 15) = "Reserved"
        End If
    End Sub

    ''' <summary>
    ''' Fills GetName with a display label for each configuration slot in the current language.
    ''' Labels are grouped in blocks that start at 0, CONFIG_PY1, CONFIG_PY2, CONFIG_PY4 and
    ''' CONFIG_PY5. InitConfig_Init writes each parameter's default at the same index, so a
    ''' parameter that is added or moved must be changed in both routines.
    ''' </summary>
    Public Sub Fun_Name_init()
        Dim index As Integer = 0
        ' The ReDim gives 91 slots, 0–90. The block lengths written below (22, 27, 16, 16 and 10)
        ' add up to 91. Each offset plus its block length must stay within 90, or the assignment
        ' throws IndexOutOfRangeException.
        ReDim GetName(90)
        If InitValue(1) = 0 Then
            '--------------------0-------------------------
            index = 0
            ' Block 0 covers offsets 0–21, index for index with the English block 0 further down,
            ' so the label at a given slot means the same parameter in both languages.
            GetName(index + 0) = "交流供电模式"
            GetName(index + 1) = "额定电压(V)"
            GetName(index + 2) = "电压互感器使能"
            GetName(index + 3) = "电压互感器初级电压(V)"
            GetName(index + 4) = "电压互感器次级电压(V)"


            GetName(index + 5) = "过压警告使能"
            GetName(index + 6) = "过压警告阈值百分比"
            GetName(index + 7) = "过压警告延时(s)"
            GetName(index + 8) = "过压跳闸使能"
            GetName(index + 9) = "过压跳闸阈值百分比"
            GetName(index + 10) = "过压跳闸延时(s)"
            GetName(index + 11) = "欠压警告使能"
            GetName(index + 12) = "欠压警告阈值百分比"
            GetName(index + 13) = "欠压警告延时(s)"
            GetName(index + 14) = "欠压跳闸使能"
            GetName(index + 15) = "欠压跳闸阈值百分比"
            GetName(index + 16) = "欠压跳闸延时(s)"

            GetName(index + 17) = "缺相监测使能"
            GetName(index + 18) = "逆相序监测使能"
            GetName(index + 19) = "欠压门限电压"
            GetName(index + 20) = "保留"
            GetName(index + 21) = "保留"

            '--------------------1-------------------------
            index = CONFIG_PY1
            ' Block 1 starts at CONFIG_PY1 and covers offsets 0–26, the same 27 offsets the
            ' English branch writes.
            GetName(index + 0) = "电流互感器变比"

            GetName(index + 1) = "额定满载电流"

            GetName(index + 2) = "额定功率"

            GetName(index + 3) = "保留"
            GetName(index + 4) = "保留"

            GetName(index + 5) = "过流警告使能"
            GetName(index + 6) = "过流警告值"
            GetName(index + 7) = "过流警告延时"
            GetName(index + 8) = "过流跳闸使能"
            GetName(index + 9) = "过流跳闸值"
            GetName(index + 10) = "过流跳闸延时"

            GetName(index + 11) = "过功率警告使能"
            GetName(index + 12) = "过功率警告值"
            GetName(index + 13) = "过功率警告延时"
            GetName(index + 14) = "过功率跳闸使能"
            GetName(index + 15) = "过功率跳闸值"
            GetName(index + 16) = "过功率跳闸延时"

            GetName(index + 17) = "逆功率警告使能"
            GetName(index + 18) = "逆功率警告值"
            GetName(index + 19) = "逆功率警告延时"
            GetName(index + 20) = "逆功率跳闸使能"
            GetName(index + 21) = "逆功率跳闸值"
            GetName(index + 22) = "逆功率跳闸延时"

            GetName(index + 23) = "保留"
            GetName(index + 24) = "保留"
            GetName(index + 25) = "保留"
            GetName(index + 26) = "保留"
            '--------------------2-------------------------
            index = CONFIG_PY2
            GetName(index + 0) = "额定频率(Hz)"
            GetName(index + 1) = "过频警告使能"
            GetName(index + 2) = "过频警告阈值百分比"
            GetName(index + 3) = "过频警告延时(s)"
            GetName(index + 4) = "过频跳闸使能"
            GetName(index + 5) = "过频跳闸阈值百分比"
            GetName(index + 6) = "过频跳闸延时(s)"
            GetName(index + 7) = "欠频警告使能"
            GetName(index + 8) = "欠频警告阈值百分比"
            GetName(index + 9) = "欠频警告延时(s)"
            GetName(index + 10) = "欠频跳闸使能"
            GetName(index + 11) = "欠频跳闸阈值百分比"
            GetName(index + 12) = "欠频跳闸延时(s)"

            GetName(index + 13) = "保留"
            GetName(index + 14) = "保留"
            GetName(index + 15) = "保留"

            '--------------------3-------------------------
            index = CONFIG_PY3
            index = CONFIG_PY4
            ' Four outputs with four slots each. Output i (0–3) uses CONFIG_PY4 + 4i for its
            ' function, +1 for its delay, and +2 and +3 for its A and B settings. For example, the
            ' third output (i = 2) spans CONFIG_PY4 + 8 to CONFIG_PY4 + 11.
            For i As Integer = 0 To 3
                GetName(index + 4 * i + 0) = "输出口" & (i + 1) & "功能配置"
                GetName(index + 4 * i + 1) = "输出口" & (i + 1) & "输出延时"
                GetName(index + 4 * i + 2) = "A列输出"
                GetName(index + 4 * i + 3) = "B列输出"
            Next
            '--------------------4-------------------------
            index = CONFIG_PY5


            ' The labels for offsets 4 and 3 are written out of order. This changes nothing,
            ' because each index gets exactly one assignment.
            GetName(index + 0) = "模块类型"
            GetName(index + 1) = "模块地址"
            GetName(index + 2) = "CAN通信波特率"
            GetName(index + 4) = "语言选择"
            GetName(index + 3) = "密码设置"
            GetName(index + 5) = "保留"
            GetName(index + 6) = "保留"
            GetName(index + 7) = "保留"
            GetName(index + 8) = "保留"
            GetName(index + 9) = "保留"
        ElseIf InitValue(1) = 1 Then
            '--------------------0-------------------------
            index = 0
            ' English block 0 covers offsets 0–21: supply settings first, then the voltage
            ' protection settings.
            GetName(index + 0) = "AC System"
            GetName(index + 1) = "Rated Voltage(V)"

            GetName(index + 2) = "PT Fitted Enable"
            GetName(index + 3) = "PT Primary(V)"
            GetName(index + 4) = "PT Secondary(V)"


            ' Protection settings come in triples of enable, value and delay. Over-voltage warn
            ' uses 5, 6 and 7, over-voltage trip 8, 9 and 10, and the under-voltage pair follows
            ' at 11–16. InitConfig_Init keeps the same triple order.
            GetName(index + 5) = "Over Voltage Warn Enable "
            GetName(index + 6) = "Over Voltage Warn Value "
            GetName(index + 7) = "Over Voltage Warn Delay(s)"
            GetName(index + 8) = "Over Voltage Trip Enable "
            GetName(index + 9) = "Over Voltage Trip Value "
            GetName(index + 10) = "Over Voltage Trip Delay(s)"

            GetName(index + 11) = "Under Voltage Warn Enable "
            GetName(index + 12) = "Under Voltage Warn Value "
            GetName(index + 13) = "Under Voltage Warn Delay(s)"
            GetName(index + 14) = "Under Voltage Trip Enable "
            GetName(index + 15) = "Under Voltage Trip Value "
            GetName(index + 16) = "Under Voltage Trip Delay(s)"

            GetName(index + 17) = "Loss of Phase Enable"
            GetName(index + 18) = "Phase Sequence Wrong Enable"
            ' InitConfig_Init puts the default 60 at this same index 19.
            GetName(index + 19) = "Under Volt. Threshold(%)"
            GetName(index + 20) = "Reserved"
            GetName(index + 21) = "Reserved"


            '--------------------1-------------------------
            index = CONFIG_PY1
            ' Offsets are assigned out of numeric order here (0, 1, 5–10, 3, 4, 2, 11–26), but
            ' each offset from 0 to 26 still gets exactly one label.
            GetName(index + 0) = "CT Primary(/5)"

            GetName(index + 1) = "Full Load Rating(A)"

            GetName(index + 5) = "Over Current Warn Enable"
            GetName(index + 6) = "Over Current Warn Value"
            GetName(index + 7) = "Over Current Warn Delay(s)"
            GetName(index + 8) = "Over Current Trip Enable"
            GetName(index + 9) = "Over Current Trip Value"
            GetName(index + 10) = "Over Current Trip Delay(s)"

            GetName(index + 3) = "Reserved"
            GetName(index + 4) = "Reserved"
            GetName(index + 2) = "Full kW Rating(kW)"

            GetName(index + 11) = "Over Power Warn Enable"
            GetName(index + 12) = "Over Power Warn Value"
            GetName(index + 13) = "Over Power Warn Delay(s)"
            GetName(index + 14) = "Over Power Trip Enable"
            GetName(index + 15) = "Over Power Trip Value"
            GetName(index + 16) = "Over Power Trip Delay(s)"

            GetName(index + 17) = "Reverse Power Warn Enable"
            GetName(index + 18) = "Reverse Power Warn Value"
            GetName(index + 19) = "Reverse Power Warn Delay(s)"
            GetName(index + 20) = "Reverse Power Trip Enable"
            GetName(index + 21) = "Reverse Power Trip Value"
            GetName(index + 22) = "Reverse Power Trip Delay(s)"
            GetName(index + 23) = "Reserved"
            GetName(index + 24) = "Reserved"
            GetName(index + 25) = "Reserved"
            GetName(index + 26) = "Reserved"
            '--------------------2-------------------------
            index = CONFIG_PY2
            ' Block 2 opens with the rated frequency at offset 0, followed by four enable, value
            ' and delay triples for over- and under-frequency warn and trip.
            GetName(index + 0) = "Rated Frequency(Hz)"
            GetName(index + 1) = "Over Frequency Warn Enable "
            GetName(index + 2) = "Over Frequency Warn Value "
            GetName(index + 3) = "Over Frequency Warn Delay(s)"
            GetName(index + 4) = "Over Frequency Trip Enable "
            GetName(index + 5) = "Over Frequency Trip Value "
            GetName(index + 6) = "Over Frequency Trip Delay(s)"
            GetName(index + 7) = "Under Frequency Warn Enable "
            GetName(index + 8) = "Under Frequency Warn Value "
            GetName(index + 9) = "Under Frequency Warn Delay(s)"
            GetName(index + 10) = "Under Frequency Trip Enable "
            GetName(index + 11) = "Under Frequency Trip Value "
            GetName(index + 12) = "Under Frequency Trip Delay(s)"
            GetName(index + 13) = "Reserved"
            GetName(index + 14) = "Reserved"
            GetName(index + 15) = "Reserved"
            '--------------------3-------------------------
            index = CONFIG_PY3
            index = CONFIG_PY4
            For i As Integer = 0 To 3
                ' The label uses i + 1, so the text reads Output 1 to Output 4 while i runs from 0
                ' to 3.
                GetName(index + 4 * i + 0) = "Output " & (i + 1) & " Config"
                GetName(index + 4 * i + 1) = "Output " & (i + 1) & " Delay"
                GetName(index + 4 * i + 2) = "A Output"
                GetName(index + 4 * i + 3) = "B Output"
            Next
            '--------------------4-------------------------
            index = CONFIG_PY5


            ' Offsets are written as 2, 4, 3, 0, 1 and then 5–9, which covers 0–9 once each.
            GetName(index + 2) = "CAN Baud Rate"
            GetName(index + 4) = "Language Selection"
            GetName(index + 3) = "Password"

            GetName(index + 0) = "Module Type"
            GetName(index + 1) = "Module Address"
            GetName(index + 5) = "Reserved"
            GetName(index + 6) = "Reserved"
            GetName(index + 7) = "Reserved"
            GetName(index + 8) = "Reserved"
            GetName(index + 9) = "Reserved"
        End If
    End Sub

    ''' <summary>
    ''' Fills InitConfig with factory default values at the same indices Fun_Name_init labels. It
    ''' does not read InitValue(1), so the defaults are the same in either language. Any slot it
    ''' never writes keeps the element type's default value after the ReDim. Across every block,
    ''' each warning delay defaults to 3 and each trip delay to 2.
    ''' </summary>
    Public Sub InitConfig_Init()
        Dim index As Integer = 0
        ReDim InitConfig(90)
        '--------------------0-------------------------
        index = 0
        ' Defaults pair with labels by index. For example, slot 1 = 230 sits under "Rated
        ' Voltage(V)". Over-voltage warn (5–7) is 1, 110, 3 and trip (8–10) is 1, 120, 2.
        ' Under-voltage warn (11–13) is 1, 84, 3 and trip (14–16) is 1, 80, 2.
        InitConfig(index + 0) = 0
        InitConfig(index + 1) = 230
        InitConfig(index + 2) = 0
        InitConfig(index + 3) = 100
        InitConfig(index + 4) = 100
        InitConfig(index + 5) = 1
        InitConfig(index + 6) = 110
        InitConfig(index + 7) = 3

        InitConfig(index + 8) = 1
        InitConfig(index + 9) = 120
        InitConfig(index + 10) = 2
        InitConfig(index + 11) = 1
        InitConfig(index + 12) = 84
        InitConfig(index + 13) = 3

        InitConfig(index + 14) = 1
        InitConfig(index + 15) = 80
        InitConfig(index + 16) = 2
        InitConfig(index + 17) = 0
        InitConfig(index + 18) = 0
        InitConfig(index + 19) = 60
        InitConfig(index + 20) = 0
        InitConfig(index + 21) = 0

        '--------------------1-------------------------
        index = CONFIG_PY1
        ' Block 1: offsets 0 and 1 are both 500, under "CT Primary(/5)" and "Full Load Rating(A)",
        ' and offset 2 is 276, under "Full kW Rating(kW)". The triples from offset 5 set
        ' over-current to 110 and 114, over-power to 110 and 114, and reverse power to 20 and 30,
        ' each as warn then trip.
        InitConfig(index + 0) = 500
        InitConfig(index + 1) = 500
        InitConfig(index + 2) = 276
        InitConfig(index + 3) = 0
        InitConfig(index + 4) = 0
        InitConfig(index + 5) = 1
        InitConfig(index + 6) = 110
        InitConfig(index + 7) = 3
        InitConfig(index + 8) = 1
        InitConfig(index + 9) = 114
        InitConfig(index + 10) = 2
        InitConfig(index + 11) = 1
        InitConfig(index + 12) = 110
        InitConfig(index + 13) = 3
        InitConfig(index + 14) = 1
        InitConfig(index + 15) = 114
        InitConfig(index + 16) = 2
        InitConfig(index + 17) = 1
        InitConfig(index + 18) = 20
        InitConfig(index + 19) = 3
        InitConfig(index + 20) = 1
        InitConfig(index + 21) = 30
        InitConfig(index + 22) = 2
        InitConfig(index + 23) = 0
        InitConfig(index + 24) = 0
        InitConfig(index + 25) = 0
        InitConfig(index + 26) = 0
        '--------------------2-------------------------
        index = CONFIG_PY2
        ' Block 2: offset 0 is 500, under "Rated Frequency(Hz)". Over-frequency warn and trip
        ' values are 110 and 114, and under-frequency values are 84 and 80, each with its enable
        ' set to 1.
        InitConfig(index + 0) = 500
        InitConfig(index + 1) = 1
        InitConfig(index + 2) = 110
        InitConfig(index + 3) = 3
        InitConfig(index + 4) = 1
        InitConfig(index + 5) = 114
        InitConfig(index + 6) = 2
        InitConfig(index + 7) = 1
        InitConfig(index + 8) = 84
        InitConfig(index + 9) = 3
        InitConfig(index + 10) = 1
        InitConfig(index + 11) = 80
        InitConfig(index + 12) = 2
        InitConfig(index + 13) = 0
        InitConfig(index + 14) = 0
        InitConfig(index + 15) = 0
        '--------------------3-------------------------
        index = CONFIG_PY3
        index = CONFIG_PY4
        ' Every output defaults to 0 in all four of its slots: function, delay, A and B.
        For i As Integer = 0 To 3
            InitConfig(index + 4 * i + 0) = 0
            InitConfig(index + 4 * i + 1) = 0
            InitConfig(index + 4 * i + 2) = 0
            InitConfig(index + 4 * i + 3) = 0
        Next
        '--------------------4-------------------------
        index = CONFIG_PY5
        ' Block 4: the module address (offset 1) defaults to 1, and the slot labelled as the
        ' password (offset 3) gets &H13E. The language slot at offset 4 is written just before it
        ' and is 0.
        InitConfig(index + 0) = 0
        InitConfig(index + 1) = 1
        InitConfig(index + 2) = 0
        InitConfig(index + 4) = 0
        InitConfig(index + 3) = &H13E
        InitConfig(index + 5) = 0
        InitConfig(index + 6) = 0
        InitConfig(index + 7) = 0

    End Sub

    ''' <summary>
    ''' Fills ActionType with a kind code string for each of the 144 alarm slots that AlarmName
    ''' labels: "1" for the trip block 16–31, "2" for the warning block 32–47 and "5" for every
    ''' other slot. Unlike the label routines, it does not depend on InitValue(1).
    ''' </summary>
    Public Sub HGM_Action_Init()
        ReDim ActionType(143)

        Dim index As Integer = 0
        index = 0
        ' For evaluates its bounds once. Index starts equal to i and rises by one each pass, so it
        ' always equals i, and this loop writes slots 0–15.
        For i = index To 15
            ActionType(index) = "5"
            index += 1
        Next
        index = 16
        ' Trip slots 16–31. For example, slot 22, labelled "Over Current" in English, gets "1".
        For i = index To 31
            ActionType(index) = "1"
            index += 1
        Next
        index = 32
        ' Warning slots 32–47. For example, slot 32 + 9 = 41, labelled "Over Power Warn", gets
        ' "2".
        For i = index To 47
            ActionType(index) = "2"
            index += 1
        Next
        index = 48
        ' All remaining slots from 48 to 143, including the output block at 112, get "5".
        For i = index To 143
            ActionType(index) = "5"
            index += 1
        Next

    End Sub

End Module
