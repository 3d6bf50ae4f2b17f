''' <summary>
''' Holds the program's shared state as module-level fields that any code can read or write without
''' synchronization: one serial port, a Cmd structure of request flags, word arrays for
''' configuration, mode, real-time and calibration data, fixed-size dot-matrix glyph tables with an
''' LCD byte buffer, and constants giving data word counts and module identity.
''' </summary>
Module Define
    ''' <summary>
    ''' The port object is created when the module first initializes but is not opened; its settings
    ''' must be assigned and Open called before any read or write.
    ''' </summary>
    Public COM As New System.IO.Ports.SerialPort()
    Public ComCmd As Cmd
    ''' <summary>
    ''' This and the other arrays declared without bounds are Nothing until sized with ReDim, so
    ''' indexing them first throws a NullReferenceException.
    ''' </summary>
    Public InitConfig() As UInt16
    Public IndataConfig() As UInt16
    Public ModConfig() As UInt16
    Public RealTimeData() As UInt16
    ''' <summary>
    ''' VB array bounds are inclusive, so this holds 88 bytes, indices 0 to 87.
    ''' </summary>
    Public LCD_Buffer(87) As Byte
    Public BitData() As UInt16

    Public JZSJData() As UInt16 '记录标校中所要保持的数据
    Public JZDataBuf() As UInt16    '记录标校数值

    Public Curve_Type As Byte
    Public Curve_Caption As String   '曲线的Caption
    Public Curve_CommBox As ComboBox
    ''' <summary>
    ''' Holds 1024 rows of 24 bytes each, indexed by glyph then byte.
    ''' </summary>
    Public Hzk(1023, 23) As Byte        '汉子点阵数组
    ''' <summary>
    ''' Holds 246 rows of 12 bytes, half the row width of Hzk.
    ''' </summary>
    Public Ezk(245, 11) As Byte        '小字体英文点阵数组
    ''' <summary>
    ''' Holds 512 rows of 24 bytes, the same row width as Hzk.
    ''' </summary>
    Public Tzk(511, 23) As Byte         '图形符号点阵数组
    Public Qzk(511, 11) As Byte         '其他符号点阵数组

    ''' <summary>
    ''' Both brushes live for the whole program, so they are never disposed here.
    ''' </summary>
    Public LcdBackColor As New SolidBrush(System.Drawing.Color.GreenYellow) '液晶背景
    Public LcdFontColor As New SolidBrush(System.Drawing.Color.Black)       '液晶字符
    Public ReadWriteFlag As Byte
    Public Const Mode_Version As UInt16 = 10
    ''' <summary>
    ''' Modbus RTU sends the 16-bit CRC low byte first, which is why the two halves are kept apart.
    ''' </summary>
    Public CRCL As Byte             'CRC低字节
    Public CRCH As Byte             'CRC高字节
    Public InData() As UInt16          '输入数据 接受数据 读取数据用
    '======== 通讯 Modbus协议 Data=========
    Public ModAddr As Byte              '模块地址
    Public Tmr_Rxd_Flag As Boolean     '串行口定时器
    Public Com_Hold As Boolean          '数据是否已到
    Public Com_Err As Boolean           '串行口错误
    Public ComData_Err As Boolean       '串行口数据错误
    Public OtherStrWord As String              '汉字+数字+字母+其他字符
    Public OtherStrAsc As String               '一般用于读取Label_Language的内容
    Public LabelStrWord As String              '汉字+数字+字母+符号
    Public MenuString As String             '菜单字符寄存器
    Public OtherStrWordUcode As String              '汉字+数字+字母+其他字符
    Public OtherStrAscUcode As String              '汉字+数字+字母+其他字符
    Public LabelStrWordUcode As String              '汉字+数字+字母+符号
    Public StrWordUcode As String              '汉字+数字+字母+符号
    Public StrWord As String              '汉字+数字+字母+符号
    Public WorkNum As Byte                  '液晶每行显示的个数
    Public DelayDisplayTime As Byte         '状态按键延时显示的时间
    Public Tag_treeview As Integer            '编辑前先判断当前操作的人员是什么身份，以此来确定可以编辑哪些菜单
    Public ZK_Num_HZ As Integer
    Public ZK_Num_OHZ As Integer
    Public ZK_Num_OASC As Integer
    Public ZK_Num_Label As Integer
    ''' <summary>
    ''' Two-dimensional and Nothing until ReDim gives it both bounds.
    ''' </summary>
    Public EventLog(,) As String              '事件记录的内容

#Region "通道默认动作定义"
    ''' <summary>
    ''' Members run 0 to 5, and 总数 = 6 equals the count of the members before it, so it can serve as
    ''' a loop bound or array size.
    ''' </summary>
    Public Enum Action As Byte        '通道默认动作
        跳闸停机 = 0
        跳闸 = 1
        警告 = 2
        闭锁 = 3
        指示 = 4
        无作用 = 5
        总数 = 6
    End Enum
#End Region

#Region "标校部分"
    Public InitStr() As String = {"模块", "语言", "端口", "波特率", "技术员1", "技术员2", "工程师"}
    ''' <summary>
    ''' Bound 6 gives seven slots, the same count as the seven InitStr entries.
    ''' </summary>
    Public InitValue(6) As String
    ''' <summary>
    ''' A 2 by 2 array, indices 0 to 1 in each dimension.
    ''' </summary>
    Public OperatePW(1, 1) As String
    Public OperatePower As Byte             '操作权限
    Public CloseForm As String               '定义是否关闭本窗体
    Public GetValue() As String
    Public USB_Com As Boolean          '定义通讯协议 0--- RS422 1---USB
    Public YzCode As Byte            '密码验证
    Public KeyName As String                  '定义按键功能
    Public ContorlType As UInt16         '远程控制的内容
    Public GetName() As String               '定义预期信号的名称
    Public GetActionName() As String          '定义预期信号的动作
    Public ActionType() As String   '通道默认动作
    Public SensorIndex As Byte
    Public InputIndex As Byte
    Public ReturnFlag As Boolean       '定位要操作的标校通道时过滤内容
    Public LanguageNameStr As String              '语言名称
    Public LanguagePath As String             '语言包路径
    Public WriteChinese As Boolean     '判断是否写了中文字库的标记
    Public WriteOther As Boolean       '判断是否写了OtherCode 的标记
    Public Output_Frm_Num As Byte   '输入通道设置--成功写入标志
    Public Input_Frm_Num As Byte    '输出通道设置--成功写入标志
    Public Realay_define_Num As Byte     '继电器定义标校--成功写入标志
    Public Sensor_Frm_Num As Byte    '模拟量通道设置--成功写入标志
    Public Bat_Frm_Num As Byte      '蓄电池设置      --成功写入标志
    Public Sensor_Addr As UInt32              '传感器标校--存储芯片地址
    Public Sensor_Addr1 As UInt32              '传感器标校--存储芯片地址

    Public WStrWordUcodeFlag As Boolean        '在唯一ID号导入时使用

    Public SpeedFlag As Boolean = True        '通讯速度 低速--FALSE 高速--TRUE
#End Region

#Region "远程控制"
    ''' <summary>
    ''' Both remote-control bytes start at &amp;H1 rather than zero.
    ''' </summary>
    Public RemoteContorlFlag As Byte = &H1        '远程控制按键
    Public CancelFlag As Byte = &H1               '取消远程
#End Region

#Region "实时数据"
    Public ByteNum As String = ""              '多少个字节的十六进制处理
    ''' <summary>
    ''' These Short indices start at 0 and cannot exceed 32767.
    ''' </summary>
    Public Wi As Short = 0               '温度滚动图表 数组索引
    Public Si As Short = 0               '负载滚动图表 数组索引
    Public Oi As Short = 0      '输出 2013.8.12
    Public Qi As Short = 0      '输入

    Public WriteZiKuFlag As Boolean = True    '只写入一次文字数据库
#End Region

    '定义显示字符串与操作输出
    Public Display_Str As Boolean = False             '是否显示字符串
    Public Display_Output_Costom As Boolean = False   '输出定义


#Region "主题页面数据写入FLASH的类型"
    ''' <summary>
    ''' Cmd is a value type, so copying ComCmd into a local copies every flag, and setting a flag on
    ''' that copy leaves the global unchanged.
    ''' </summary>
    Public Structure Cmd
        Public RConfig As Boolean           'TRUE---读出配置
        Public WConfig As Boolean           'TRUE---写入配置
        Public RemoteControl As Byte          '远程控制
        Public RData As Boolean             'TRUE---实时数据
        Public RModeConfig As Boolean       'TRUE---读模式配置
        Public ClrEventLog As Boolean       'TRUE---清除事件记录
        Public ReadEventLog As Boolean      'TRUE---读事件记录标志
        Public ReadAlarmOrEventLog As Boolean  '读告警记录还是事件记录
        Public ReadJZData As Boolean           '读小助手操作所要保存的条件
        ''' <summary>
        ''' Unlike the Boolean request flags around it, this member is a 32-bit unsigned number.
        ''' </summary>
        Public WriteJZData As UInt32         '写入小助手操作所要保存的条件
    End Structure
#End Region


#Region "语言类型定义"
    Public Enum Language
        简体中文 = 0
        英文 = 1
        其它 = 2
    End Enum
#End Region

    '====== 配置数据 个数 ==========
    Public Const CONFIG_PY1 As Integer = 22              '基本信息
    ''' <summary>
    ''' Values rise from 22 to 91; PY3 and PY4 are both 65, and PYMAX equals PY6.
    ''' </summary>
    Public Const CONFIG_PY2 As Integer = 49               '通道 1-4
    Public Const CONFIG_PY3 As Integer = 65               '通道 5-8
    Public Const CONFIG_PY4 As Integer = 65               '通道 9-10
    Public Const CONFIG_PY5 As Integer = 81              '继电器
    Public Const CONFIG_PY6 As Integer = 91               '系统机械参数
    Public Const CONFIG_PYMAX As Integer = 91             '总字数

    '===== 模块型号定义 =========
    Public Const MODULE_TYPE As Integer = 0
    Public Const MODULE_STR As String = "HMP300"
    Public Const MODULE_VERSION As String = "V1.0.0.1"
    '====== 校正数据个数定义 ==========
    Public Const JZ_PY1 As Integer = 23
    Public Const JZ_PY2 As Integer = 23
    Public Const JZ_PY3 As Integer = 23
    Public Const JZ_PY4 As Integer = 23


    '===== 实时数据 ========
    Public Const RealData_PY1 As Integer = 92 '============ 模块信息 =================

End Module
