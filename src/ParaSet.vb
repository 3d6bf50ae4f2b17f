''' <summary>
''' Holds the bilingual label tables for a generator-controller configuration program, together with
''' the data shapes for drawing curves. Most lists come in pairs: the _C array holds Chinese text
''' and the _E array holds English text in the same order, so one stored index selects the matching
''' label in either language. The info_Text enum names the positions in the two message arrays. All
''' members are public module-level fields, so every part of the program shares one copy, and any
''' code can reassign an array or its elements. The curve section adds a shared point-list holder
''' and a small point type with 16-bit coordinates.
''' </summary>
Module ParaSet
#Region "语言全局变量"

    ''' <summary>
    ''' Each mains wiring type sits at index 0 to 3 in both languages, so 0 gives "三相四线(3P4W)" or "3
    ''' phase,4 wire(3P4W)".
    ''' </summary>
    Public MainsType_C() As String = {"三相四线(3P4W)", "三相三线(3P3W)", "两相三线(2P3W)", "单相两线(1P2W)"}
    Public MainsType_E() As String = {"3 phase,4 wire(3P4W)", "3 phase,3 wire(3P3W)", "2 phase,3 wire(2P3W)", "Single phase,2 wire(1P2W)"}
    ''' <summary>
    ''' Alarm kinds are ordered Block, Warn, Trip, Trip and Shutdown. Action_C below uses the same
    ''' words in a different order, so an index from one list does not carry over to the other.
    ''' </summary>
    Public AlarmType_C() As String = {"闭锁", "警告", "跳闸", "跳闸停机"}
    Public AlarmType_E() As String = {"Block", "Warn", "Trip", "Trip and Shutdown"}
    ''' <summary>
    ''' Action lists have five entries. Index 0 is Warn here, but index 0 is Block in AlarmType.
    ''' </summary>
    Public Action_C() As String = {"警告", "跳闸停机", "跳闸", "闭锁", "指示"}
    Public Action_E() As String = {"Warn", "Trip Stop", "Trip", "Block", "Indication"}
    ''' <summary>
    ''' The three working modes are semi-auto (0), auto (1) and manual (2). Start_Mode_State repeats
    ''' this same list and order.
    ''' </summary>
    Public ShangDianModule_C() As String = {"半自动模式", "自动模式", "手动模式"}
    Public ShangDianModule_E() As String = {"Semi Auto Mode", "Auto Mode", "Manuel Mode"}
    Public KaiJiModule_C() As String = {"线性开机", "循环开机", "值班时间开机"}
    Public KaiJiModule_E() As String = {"Linear Start", "Cycle Start", "Duty Time Start"}
    Public Language_C() As String = {"简体中文", "英文"}
    Public Language_E() As String = {"Chinese", "English"}

    ''' <summary>
    ''' Baud rates are stored as plain numerals, so no English twin exists. Index 2 gives "9600".
    ''' </summary>
    Public Com_C() As String = {"2400", "4800", "9600", "19200", "38400"}
    ''' <summary>
    ''' The index is not the stop-bit count: index 0 holds "2" and index 1 holds "1".
    ''' </summary>
    Public ComStopBit_C() As String = {"2", "1"}
    ''' <summary>
    ''' Two delay kinds, definite-time (0) and inverse-time (1). The English labels are "Unchange"
    ''' and "Multiply" at the same positions.
    ''' </summary>
    Public DelayType_C() As String = {"定时限延时", "反时限延时"}
    Public DelayType_E() As String = {"Unchange", "Multiply"}
    ''' <summary>
    ''' Input functions: 51 entries whose two-digit prefix equals the index, from "00" to "50".
    ''' Entries 34 to 50 are reserved in both languages.
    ''' </summary>
    Public Input_C() As String = {"00 未使用", "01 用户自定义", "02 升速输入", "03 降速输入", "04 升压输入", "05 降压输入", "06 重载询问1", "07 重载反馈1", "08 重载询问2", "09 重载反馈2", "10 重载询问3", "11 重载反馈3", "12 机组故障输入", "13 报警禁止", "14 报警静音", "15 报警复位", "16 报警应答", "17 灯测试", "18 轻载有效", "19 固定功率模式输入", "20 循环开机模式输入", "21 线性开机模式输入", "22 值班时间开机模式输入", "23 自动模式输入", "24 半自动模式输入", "25 远程合闸控制", "26 远程分闸控制", "27 远程开机控制", "28 远程停机控制", "29 安全模式输入", "30 备车完毕", "31 遥控模式输入", "32 分闸输入", "33 外部调整使能", "34 保留", "35 保留", "36 保留", "37 保留", "38 保留", "39 保留", "40 保留", "41 保留", "42 保留", "43 保留", "44 保留", "45 保留", "46 保留", "47 保留", "48 保留", "49 保留", "50 保留"}
    Public Input_E() As String = {"00 Not Used", "01 User Configured", "02 Speed Raise Input", "03 Speed Drop Input", "04 Volt Raise Input", "05 Volt Drop Input", "06 HC 1 Inquirer", "07 HC 1 Feedback", "08 HC 2 Inquirer", "09 HC 2 Feedback", "10 HC 3 Inquirer", "11 HC 3 Feedback", "12 Gens Fault", "13 Alarm Inhibit", "14 Alarm Mute", "15 Alarm Reset", "16 Alarm Ack", "17 Lamp Test", "18 Light Load Input", "19 Constant power IN", "20 Cycle Start", "21 Linear Start", "22 Duty Time Start", "23 Auto Mode Input", "24 Semi Auto Mode ", "25 Remote Closing", "26 Remote Opening", "27 Remote Start", "28 Remote Stop", "29 Safe Mode", "30 Ready Ok", "31 Remote Mode Input", "32 Opened Input", "33 Extern Adjust Enable", "34 Reserved", "35 Reserved", "36 Reserved", "37 Reserved", "38 Reserved", "39 Reserved", "40 Reserved", "41 Reserved", "42 Reserved", "43 Reserved", "44 Reserved", "45 Reserved", "46 Reserved", "47 Reserved", "48 Reserved", "49 Reserved", "50 Reserved"}
    ''' <summary>
    ''' Input polarity: close-active (0) or open-active (1).
    ''' </summary>
    Public InputAv_C() As String = {"闭合有效", "断开有效"}
    Public InputAv_E() As String = {"Close Activate", "Open Activate"}
    ''' <summary>
    ''' When an input counts: before the generator breaker closes (0), after it closes (1), always
    ''' (2) or never (3).
    ''' </summary>
    Public InputRanage_C() As String = {"发电合闸前", "发电合闸后", "一直有效", "无效"}
    Public InputRanage_E() As String = {"Before Closed", "After Closed", "Always", "Never"}
    ''' <summary>
    ''' Output contact form: normally open (0) or normally closed (1). The English words are "Open"
    ''' and "Close".
    ''' </summary>
    Public OutputAv_C() As String = {"常开输出", "常闭输出"}
    Public OutputAv_E() As String = {"Open", "Close"}
    ''' <summary>
    ''' Output functions: 31 entries with a three-digit prefix equal to the index, "000" to "030".
    ''' </summary>
    Public Output_C() As String = {"000 未使用", "001 公共报警", "002 公共警告报警", "003 公共跳闸报警", "004 过压跳闸报警", "005 欠压跳闸报警", "006 缺相跳闸报警", "007 逆相序跳闸报警", "008 过频跳闸报警", "009 欠频跳闸报警", "010 过流跳闸报警", "011 保留", "012 过功率跳闸报警", "013 保留", "014 逆功率跳闸报警", "015 过压警告", "016 欠压警告报警", "017 保留", "018 保留", "019 过频警告报警", "020 欠频警告报警", "021 保留", "022 过流警告", "023 保留", "024 过功率警告", "025 保留", "026 逆功率警告", "027 自定义输出", "028 保留", "029 保留", "030 保留"}
    Public Output_E() As String = {"000 Not Used", "001 Common Alarm", "002 Common Warn Alarm", "003 Common Trip Alarm", "004 Over Voltage Trip", "005 Under Voltage Trip", "006 Loss of Phase Trip", "007 Phase Sequence Wrong", "008 Over Freq Trip", "009 Under Freq Trip", "010 Over Current Trip", "011 Reserved", "012 Over Power Trip", "013 Reserved", "014 Reverse Power Trip", "015 Over Voltage Warn", "016 Under Voltage Warn", "017 Reserved", "018 Reserved", "019 Over Freq Warn", "020 Under Freq Warn", "021 Reserved", "022 Over Current Warn", "023 Reserved", "024 Over Power Warn", "025 Reserved", "026 Reverse Power Warn", "027 Custom Output", "028 Reserved", "029 Reserved", "030 Reserved"}
    Public Av_C() As String = {"无效时闭合", "有效时闭合"}
    Public Av_E() As String = {"Invalid", "Valid"}
    ''' <summary>
    ''' Alarm list with 16 entries, prefixes "00" to "15". The numbering does not follow Output_C:
    ''' over-voltage trip is 004 there but 08 here.
    ''' </summary>
    Public Output_Alarm_List_C() As String = {"00 过压警告报警", "01 欠压警告报警", "02 过频警告报警", "03 欠频警告报警", "04 过功率警告", "05 过流警告", "06 逆功率警告", "07 逆相序跳闸报警", "08 过压跳闸报警", "09 欠压跳闸报警", "10 过频跳闸报警", "11 欠频跳闸报警", "12 过功率跳闸报警", "13 过流跳闸报警", "14 逆功率跳闸报警", "15 缺相跳闸报警"}
    Public Output_Alarm_List_E() As String = {"00 Over Volt Warn", "01 Under Volt Warn", "02 Over Frequency Warn", "03 Under Frequency Warn", "04 Over Power Warn", "05 Over Current Warn", "06 Reverse Power Warn", "07 Phase Sequence Wrong", "08 Over Volt Trip", "09 Under Volt Trip", "10 Over Frequency Trip", "11 Under Frequency Trip", "12 Over Power Trip", "13 Over Current Trip", "14 Reverse Power Trip", "15 Loss Of Phase Trip"}
    ''' <summary>
    ''' The member values run from 0 to 56 in declaration order and index info_Text_C and
    ''' info_Text_E. For example, 关于 is 18, which gives "关于" or "About". Adding or moving a member
    ''' requires the same change in both arrays.
    ''' </summary>
    Public Enum info_Text
        通讯失败
        读取数据失败
        写入数据失败
        文件类型错误
        打开文件时出错
        提示
        警告
        错误
        读取配置完成
        模块配置写入完成
        未连接
        已连接
        清除记录提示
        字符不存在_请选用其它字符
        误差太大_不能写入
        警告报警
        停机报警
        跳闸报警
        关于
        同样的设置已经存在输入口
        确认将配置写入模块_非专业人员请勿操作
        清除记录失败
        清除记录成功
        读取配置数据错误
        初始化配置文件不存在_请与厂家联系
        修改
        的默认配置后再重新起动
        初始化错误
        保存
        文件保存成功
        文件不存在
        缺少字库文件_请与厂家联系
        保存记录成功
        没有要保存的内容
        新建
        密码输入不一致
        密码错误或无权操作
        跳闸小报警
        字库不正确_请与厂家联系
        确定要取消
        读记录成功
        读记录失败
        开停机事件
        停机报警事件
        跳闸停机报警
        网络检测失败
        分闸报警
        输入显示内容
        输入站点信息
        退出
        输入传感器名称
        是否打开此应用程序
        打印完毕
        打印发生错误
        用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替
        自定义
        闭锁报警
    End Enum
    ''' <summary>
    ''' Holds 57 messages, one for each info_Text member and in the same positions. The text can
    ''' differ from the member name: 未连接 (10) gives "通讯故障". Some entries contain vbCrLf, so they
    ''' span two lines when shown.
    ''' </summary>
    Public info_Text_C() As String = {"通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!", "提示", "警告", "错误", "读取配置完成!", "模块配置写入完成!", "通讯故障", "已连接", "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?", "字符不存在,请选用其它字符!", "误差太大,不能写入!", " 警 告 报 警 ", " 停 机 报 警 ", " 跳 闸 报 警 ", "关于", "同样的设置已经存在输入口", "确认将配置写入模块?非专业人员请勿操作!", "清除记录失败", "清除记录成功", "读取配置数据错误", "初始化配置文件不存在,请与厂家联系!", "修改", "的默认配置后再重新起动!", "初始化错误", "保存", "文件保存成功!", "文件不存在", "缺少字库文件,请与厂家联系!", "保存记录成功", "没有要保存的内容", "此次操作将新建模块,你确信这样做吗?", "密码输入不一致!", "密码错误或无权操作!", "跳闸报警", "字库不正确,请与厂家联系!", "确定要取消?", "读记录成功", "读记录失败", "开停机事件", "停机报警", "跳闸停机报警", "网络检测失败!", " 分 闸 报 警 ", "输入显示内容,如：温度高警告", "输入站点信息,如：北城区2号机组.", "你确信要退出吗?", "输入传感器名称,如：温度传感器2", "已经打开此程序!", "打印完毕!", "打印发生错误!", "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", "(自定义)", "闭锁报警"}

    ''' <summary>
    ''' English messages in the same 57 positions as info_Text_C. For example, index 10 gives "COM
    ''' Err" and index 11 gives "COM OK".
    ''' </summary>
    Public info_Text_E() As String = {"The communication failure!", "Read data failure!", "The download data failure!", "Document type mistake!", "Open the document come amiss!", "Info", "Warn", "Error", "The data reads to complete!", "The data writes in to complete!", "COM Err", "COM OK", "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?", "Character does not exist, please choose other characters!", "The error is too big so it can not write!", " WARN ", " SHUTDOWN ", " TRIP ", "About", "The options of the same hases already exist to input.", "You make sure config to write in the module? " & vbCrLf & "The not professional personnel pleases not the operation!", "Clear eventLog failure!", "Clear eventLog complete!", "Read config data failure!", "The config docunment doesn't exist,please contact the manufacturer!", "After Modify", "Default config restart!", "Initialize err", "Save", "Save complete!", "The document doesn't exist", "The GB document doesn't exist,please contact the manufacturer!", "Save eventLog complete", "Nothing to save!", "This operation will make new module,do you make sure to do like this?", "Two input anticoincidence!", "The password err or no power to operate!", "Trip Alarm", "The fonts err,please contact the manufacturer!", "Are you make sure to cancel?", "Read event log complete!", "Read event log failure!", "Start Stop", "Shutdowm Alarm", "Electrical trip alarm", "Network detect is failed!", " ELRCTRICAL TRIP NOT SHUTDOWN", "Input display string as:High Tempreture Warn.", "Input description as:North Urban Area Generator Set Two.", "Do you make sure to exit the software?", "Input config sensor name as:Tempreture2.", "A previous instance of this application is already opened!", "Print Success!", "Print Error!", "User defined labels of the following new characters, you can write " & vbCrLf & "through USB connection, or you choose another character instead of.", "(Custom)", "Block"}

    ''' <summary>
    ''' Twelve engine states, 0 to 11. In EngState_E, "Wait For Stop" appears at both 7 and 10, so
    ''' the English text alone cannot recover the index.
    ''' </summary>
    Public EngState_C() As String = {"待机", "起动输出", "起动等待", "带载稳定", "等待带载", "瞬态故障", "正常运行", "停机等待", "停机怠速", "得电停机保持", "等待停稳", "停机失败"}
    Public EngState_E() As String = {"Standby", "Crank", "Crank Wait", "Loading Stable", "Wait For Load", "Transient Fault", "Running Normal", "Wait For Stop", "Stop Idle", "ETS Hold", "Wait For Stop", "Stop Failure"}
    Public RemoteStartState_C() As String = {"无", "开机", "停机"}
    Public RemoteStartState_E() As String = {"No", "Start", "Stop"}
    Public PowerState_C() As String = {"正常", "异常"}
    Public PowerState_E() As String = {"Normal ", "Abnormal"}
    Public Start_Mode_State_C() As String = {"半自动模式", "自动模式", "手动模式"}
    Public Start_Mode_State_E() As String = {"Semi Auto Mode", "Auto Mode", "Manuel Mode"}
    Public Start_Stop_State_C() As String = {"开机延时", "开机等待延时", "停机延时"}
    Public Start_Stop_State_E() As String = {"Start Delay", "Start Wait", "Stop Delay"}
    ''' <summary>
    ''' Eight breaker states, 0 to 7. "Wait For Opened" appears at both 4 and 6 in the English list,
    ''' so the text does not map back to one index.
    ''' </summary>
    Public ATSState_C() As String = {"等待合闸", "合闸延时", "等待合闸输入", "已合闸", "等待分闸", "分闸延时", "等待分闸输入", "已分闸"}
    Public ATSState_E() As String = {"Wait For Close", "Closing", "Wait For Closed", "Closed", "Wait For Opened", "Opening", "Wait For Opened", "Opened"}

    ''' <summary>
    ''' Key functions: seven entries with a one-digit prefix equal to the index, 0 to 6.
    ''' </summary>
    Public Key_Output_C() As String = {"0 不使用", "1 起动按键", "2 停机按键", "3 复位按键", "4 消音按键", "5 机旁模式按键", "6 遥控模式按键"}
    Public Key_Output_E() As String = {"0 No Used", "1 Start Key", "2 Stop Key", "3 Closed Key", "4 Silencer Key", "5 Locale Mode Key", "6 Remote Mode Key"}
    ''' <summary>
    ''' The bound 3 gives four elements, 0 to 3. They hold Nothing until other code fills them.
    ''' </summary>
    Public WTS_C(3) As String
    Public WTS_E(3) As String
    ''' <summary>
    ''' The bound 7 gives eight elements, 0 to 7, and they start as Nothing.
    ''' </summary>
    Public OPS_C(7) As String
    Public OPS_E(7) As String
    Public LED_C() As String = {"红灯", "绿灯", "黄灯"}
    Public LED_E() As String = {"Red LED", "Green LED", "Yellow LED"}
    ''' <summary>
    ''' These lists are numerals or rates with no language twin. MSC index 0 is "250kbps" and index
    ''' 1 is "125kbps".
    ''' </summary>
    Public SPN_C() As String = {"1", "2", "3", "4"}
    Public MSC() As String = {"250kbps", "125kbps"}
    ''' <summary>
    ''' Error actions are ordered None, Warn, Block, Trip, which again differs from both AlarmType
    ''' and Action.
    ''' </summary>
    Public MSC_ERR_C() As String = {"无动作", "警告", "闭锁", "跳闸"}
    Public MSC_ERR_E() As String = {"None", "Warn", "Block", "Trip"}

    ''' <summary>
    ''' GOV has two entries starting at relays (0). AVR has "No Used" at 0, which shifts relays to 1
    ''' and analogue to 2.
    ''' </summary>
    Public GOV_C() As String = {"内部继电器", "内部模拟量"}
    Public GOV_E() As String = {"Internal Relays", "Internal Analogue"}
    ''' <summary>
    ''' Adjust modes: unused (0), to the rated value (1), or to the center point (2). The AVR list
    ''' keeps the same order.
    ''' </summary>
    Public GOV_ADJ_C() As String = {"不使用", "调整额定频率", "调整中心点"}
    Public GOV_ADJ_E() As String = {"No Used", "Adjust to Rated Frequency", "Adjust to Center Point"}
    Public AVR_C() As String = {"不使用", "内部继电器", "内部模拟量"}
    Public AVR_E() As String = {"No Used", "Internal Relays", "Internal Analogue"}
    Public AVR_ADJ_C() As String = {"不使用", "调整额定电压", "调整中心点"}
    Public AVR_ADJ_E() As String = {"No Used", "Adjust to Rated Voltage", "Adjust to Center Point"}

#End Region

#Region "画曲线所需参数"
    ''' <summary>
    ''' Wraps one point list, so a curve can be stored or passed as a single value.
    ''' </summary>
    Public Structure Curve
        ''' <summary>
        ''' The array starts as Nothing until it is assigned. Inside Curve, the name Points means
        ''' System.Drawing.Point, not the Points structure below.
        ''' </summary>
        Public Points() As System.Drawing.Point
    End Structure
    ''' <summary>
    ''' One shared curve instance that any code in the program can read or replace.
    ''' </summary>
    Public DisCurve As Curve
    ''' <summary>
    ''' A compact coordinate pair. Each value must fit a Short, from -32768 to 32767, or the
    ''' assignment overflows.
    ''' </summary>
    Public Structure Points
        Public X As Short
        Public Y As Short
    End Structure
#End Region


End Module
