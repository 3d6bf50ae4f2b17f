''' <summary>
''' Members of a VB Module are shared and reachable without the Mod_Enum prefix, so names here must
''' not clash with other modules in HMP300.
''' </summary>
Module Mod_Enum
    ''' <summary>
    ''' The base addresses are 100 apart, so a block has room for 100 offsets. Config_Current's 27
    ''' entries fit, but a block longer than 100 would run into the next base.
    ''' </summary>
    Public Const VoltAddr As UInt32 = 1000
    Public Const FreqAddr As UInt32 = 1100
    Public Const CurrentAddr As UInt32 = 1200
    Public Const ModuleAddr As UInt32 = 1300
    Public Const OutputAddr As UInt32 = 1400
    Public Const JianKong_Addr As UInt16 = 0
    ''' <summary>
    ''' The two log bases are &amp;H1000 (4096) apart.
    ''' </summary>
    Public Const AlarmLogAddr As UInt32 = &HA000
    Public Const EventLogAddr As UInt32 = &HB000
    ''' <summary>
    ''' These four are fields, not constants, so they can be reassigned at run time and every reader
    ''' sees the new value.
    ''' </summary>
    Public Chinese_Addr As UInt64 = &H803C800UL
    ''' <summary>
    ''' This leaves &amp;H2000 (8192) between Chinese_Addr and this address.
    ''' </summary>
    Public Other_Addr As UInt64 = &H803E800UL
    Public mainotherString_Addr As UInt64 = &H8038000UL
    ''' <summary>
    ''' &amp;H4E20 equals 20000 decimal.
    ''' </summary>
    Public ChineseUcode_Addr As UInt64 = &H4E20ul

    '+++++++++++++++++++++++++++++++++++++++++
    Public Enum JianKongBitData
        公共报警 = 0    'X
        发电过压跳闸报警 = 1    'X
        发电过压警告 = 2    'X
        保留0_3 = 3    'X
        保留0_4 = 4    'X
        保留0_5 = 5    'X
        保留0_6 = 6    'X
        输出口1状态 = 7    'X
        保留0_8 = 8    'X
        总数 = 9        'X
    End Enum
    '++++++++++++++++++++++++++++++++++++++++++++

    Public Enum CompanyJZ
        ''' <summary>
        ''' The voltage, current and power-factor words run from 0 to 15. The energy pairs start at
        ''' 18, after two reserved slots, with the low word before the high one.
        ''' </summary>
        Gen_UAB = 0      'X
        Gen_UBC = 1      'X
        Gen_UCA = 2      'X
        Gen_UA = 3       'X
        Gen_UB = 4       'X
        Gen_UC = 5       'X
        IA = 6           'X
        IB = 7           'X
        IC = 8           'X
        I_N = 9          'X
        Gen功率因数AB = 10 'X
        Gen功率因数BC = 11 'X
        Gen功率因数CA = 12 'X
        Gen功率因数A = 13 'X
        Gen功率因数B = 14 'X
        Gen功率因数C = 15 'X
        保留16 = 16 'X
        保留17 = 17 'X
        累计有功电能L = 18     'X
        累计有功电能H = 19     'X
        累计无功电能L = 20     'X
        累计无功电能H = 21     'X
        保留22 = 22 'X
        总数 = 23 'X
    End Enum
    ''' <summary>
    ''' Entries 0 to 8 carry the same names and values as JianKongBitData. They name the nine status
    ''' words that JianKong0 to JianKong8 split into 16 bits each, and entries from 9 on are
    ''' readings. Keep the two enums in step.
    ''' </summary>
    Public Enum JianKong
        公共报警 = 0    'X
        发电过压跳闸报警 = 1    'X
        发电过压警告 = 2    'X
        保留0_3 = 3    'X
        保留0_4 = 4    'X
        保留0_5 = 5    'X
        保留0_6 = 6    'X
        输出口1状态 = 7    'X
        保留0_8 = 8    'X
        发电UAB = 9     'X
        发电UBC = 10     'X
        发电UCA = 11    'X
        发电UA = 12     'X
        发电UB = 13     'X
        发电UC = 14     'X
        发电UA相位 = 15  'X
        发电UB相位 = 16      'X
        发电UC相位 = 17    'X
        发电频率 = 18       'X
        保留19 = 19    'X
        保留20 = 20    'X
        保留21 = 21    'X
        电流IA = 22     'X
        电流IB = 23     'X
        电流IC = 24     'X
        保留25 = 25     'X
        保留26 = 26     'X
        保留27 = 27     'X
        保留28 = 28     'X
        保留29 = 29     'X
        保留30 = 30     'X
        保留31 = 31     'X
        保留32 = 32     'X
        保留33 = 33     'X
        保留34 = 34     'X
        有功功率P1低 = 35    'X
        有功功率P1高 = 36    'X
        有功功率P2低 = 37    'X
        有功功率P2高 = 38    'X
        有功功率P3低 = 39    'X
        有功功率P3高 = 40    'X
        总有功功率低 = 41    'X
        总有功功率高 = 42    'X
        无功功率Q1低 = 43    'X
        无功功率Q1高 = 44    'X
        无功功率Q2低 = 45    'X
        无功功率Q2高 = 46    'X
        无功功率Q3低 = 47    'X
        无功功率Q3高 = 48    'X
        总无功功率低 = 49    'X
        总无功功率高 = 50    'X
        视在功率S1低 = 51    'X
        视在功率S1高 = 52    'X
        视在功率S2低 = 53    'X
        视在功率S2高 = 54    'X
        视在功率S3低 = 55    'X
        视在功率S3高 = 56    'X
        总视在功率低 = 57    'X
        总视在功率高 = 58    'X
        A相功率因数 = 59     'X
        B相功率因数 = 60      'X
        C相功率因数 = 61     'X
        平均功率因数 = 62      'X
        A相电压谐波畸变率 = 63      'X
        B相电压谐波畸变率 = 64      'X
        C相电压谐波畸变率 = 65       'X
        A相电流谐波畸变率 = 66       'X
        B相电流谐波畸变率 = 67       'X
        C相电流谐波畸变率 = 68     'X
        累计有功电能L = 69     'X
        累计有功电能H = 70     'X
        累计无功电能L = 71     'X
        累计无功电能H = 72     'X
        控制器型号 = 73   'X
        控制器软件版本号 = 74  'X
        控制器硬件版本号 = 75    'X
        发布年 = 76           'X
        发布月 = 77           'X
        发布日 = 78           'X
        保留79 = 79     'X
        保留80 = 80     'X
        保留81 = 81     'X
        保留82 = 82     'X
        保留83 = 83     'X
        保留84 = 84     'X
        保留85 = 85     'X
        保留86 = 86     'X
        保留87 = 87     'X
        保留88 = 88     'X
        保留89 = 89     'X
        保留90 = 90     'X
        保留91 = 91     'X
        总数 = 92 'X
    End Enum
    '++++++++++++++++++++++++++++++++++++++++++++++
    Public Enum JianKong0
        公共报警 = 0    'X
        公共警告报警 = 1    'X
        公共跳闸报警 = 2    'X
        保留3 = 3    'X
        保留4 = 4    'X
        保留5 = 5    'X
        保留6 = 6    'X
        保留7 = 7    'X
        保留8 = 8    'X
        保留9 = 9    'X
        保留10 = 10    'X
        保留11 = 11    'X
        保留12 = 12    'X
        保留13 = 13    'X
        保留14 = 14    'X
        保留15 = 15    'X
        总数 = 16        'X
    End Enum
    Public Enum JianKong1
        过压跳闸报警 = 0    'X
        欠压跳闸报警 = 1    'X
        缺相跳闸报警 = 2    'X
        逆相序跳闸报警 = 3    'X
        过频跳闸报警 = 4    'X
        欠频跳闸报警 = 5    'X
        过流跳闸报警 = 6    'X
        保留7 = 7    'X
        过功率跳闸报警 = 8    'X
        保留9 = 9    'X
        逆功率跳闸报警 = 10    'X
        保留11 = 11    'X
        保留12 = 12    'X
        保留13 = 13    'X
        保留14 = 14    'X
        保留15 = 15    'X
        总数 = 16        'X
    End Enum
    ''' <summary>
    ''' The same fault sits on a different bit than in JianKong1. Over-current trips on bit 6 there
    ''' but warns on bit 7 here, over-power is 8 against 9, and reverse power 10 against 11. Never
    ''' reuse one word's bit index for the other.
    ''' </summary>
    Public Enum JianKong2
        过压警告报警 = 0    'X
        欠压警告报警 = 1    'X
        保留2 = 2    'X
        保留3 = 3    'X
        过频警告报警 = 4    'X
        欠频警告报警 = 5    'X
        保留6 = 6    'X
        过流警告 = 7    'X
        保留8 = 8    'X
        过功率警告 = 9    'X
        保留10 = 10    'X
        逆功率警告 = 11    'X
        保留12 = 12    'X
        保留13 = 13    'X
        保留14 = 14    'X
        保留15 = 15    'X
        总数 = 16        'X
    End Enum
    Public Enum JianKong3
        保留0_3 = 0    'X
        保留1 = 1    'X
        保留2 = 2    'X
        保留3 = 3    'X
        保留4 = 4    'X
        保留5 = 5    'X
        保留6 = 6    'X
        保留7 = 7    'X
        保留8 = 8    'X
        保留9 = 9    'X
        保留10 = 10    'X
        保留11 = 11    'X
        保留12 = 12    'X
        保留13 = 13    'X
        保留14 = 14    'X
        保留15 = 15    'X
        总数 = 16        'X
    End Enum
    Public Enum JianKong4
        保留0_4 = 0    'X
        保留1 = 1    'X
        保留2 = 2    'X
        保留3 = 3    'X
        保留4 = 4    'X
        保留5 = 5    'X
        保留6 = 6    'X
        保留7 = 7    'X
        保留8 = 8    'X
        保留9 = 9    'X
        保留10 = 10    'X
        保留11 = 11    'X
        保留12 = 12    'X
        保留13 = 13    'X
        保留14 = 14    'X
        保留15 = 15    'X
        总数 = 16        'X
    End Enum
    Public Enum JianKong5
        保留0_5 = 0    'X
        保留1 = 1    'X
        保留2 = 2    'X
        保留3 = 3    'X
        保留4 = 4    'X
        保留5 = 5    'X
        保留6 = 6    'X
        保留7 = 7    'X
        保留8 = 8    'X
        保留9 = 9    'X
        保留10 = 10    'X
        保留11 = 11    'X
        保留12 = 12    'X
        保留13 = 13    'X
        保留14 = 14    'X
        保留15 = 15    'X
        总数 = 16        'X
    End Enum
    Public Enum JianKong6
        保留0_6 = 0    'X
        保留1 = 1    'X
        保留2 = 2    'X
        保留3 = 3    'X
        保留4 = 4    'X
        保留5 = 5    'X
        保留6 = 6    'X
        保留7 = 7    'X
        保留8 = 8    'X
        保留9 = 9    'X
        保留10 = 10    'X
        保留11 = 11    'X
        保留12 = 12    'X
        保留13 = 13    'X
        保留14 = 14    'X
        保留15 = 15    'X
        总数 = 16        'X
    End Enum
    ''' <summary>
    ''' Bits 0 to 3 cover the four outputs laid out in Config_Output.
    ''' </summary>
    Public Enum JianKong7
        输出口1状态 = 0    'X
        输出口2状态 = 1    'X
        输出口3状态 = 2    'X
        输出口4状态 = 3    'X
        保留4 = 4    'X
        保留5 = 5    'X
        保留6 = 6    'X
        保留7 = 7    'X
        保留8 = 8    'X
        保留9 = 9    'X
        保留10 = 10    'X
        保留11 = 11    'X
        保留12 = 12    'X
        保留13 = 13    'X
        保留14 = 14    'X
        保留15 = 15    'X
        总数 = 16        'X
    End Enum
    Public Enum JianKong8
        保留0_8 = 0    'X
        保留1 = 1    'X
        保留2 = 2    'X
        保留3 = 3    'X
        保留4 = 4    'X
        保留5 = 5    'X
        保留6 = 6    'X
        保留7 = 7    'X
        保留8 = 8    'X
        保留9 = 9    'X
        保留10 = 10    'X
        保留11 = 11    'X
        保留12 = 12    'X
        保留13 = 13    'X
        保留14 = 14    'X
        保留15 = 15    'X
        总数 = 16        'X
    End Enum

    '+++++++++++++++++++++++++++++++++++++++++++++
    Public Enum Output_Set
        输出口功能配置 = 0     'X
        输出口输出类型 = 1     'X

        ''' <summary>
        ''' Offsets 2 and 3 land on the slots that Config_Output keeps reserved for every output.
        ''' </summary>
        A列输出 = 2            'X
        B列输出 = 3           'X
        总数 = 4          'X
    End Enum
    ''' <summary>
    ''' Each protection is a triple of enable, value and delay, with warning before trip:
    ''' over-voltage is 5 to 10 and under-voltage 11 to 16. Inserting an entry shifts every later
    ''' offset.
    ''' </summary>
    Public Enum Config_Volt
        交流供电模式 = 0        'X
        额定电压 = 1           'X
        电压互感器使能 = 2      'X
        电压互感器初级电压 = 3   'X
        电压互感器次级电压 = 4   'X
        过压警告使能 = 5       'X
        过压警告值 = 6         'X
        过压警告延时 = 7        'X
        过压跳闸使能 = 8      'X
        过压跳闸值 = 9    'X
        过压跳闸延时 = 10    'X

        欠压警告使能 = 11    'X
        欠压警告值 = 12    'X
        欠压警告延时 = 13    'X
        欠压跳闸使能 = 14    'X
        欠压跳闸值 = 15    'X
        欠压跳闸延时 = 16    'X
        缺相监测使能 = 17    'X
        逆相序监测使能 = 18    'X
        欠压门限电压 = 19    'X
        保留20 = 20    'X
        保留21 = 21    'X
        总数 = 22    'X
    End Enum
    ''' <summary>
    ''' Same triple layout: over-frequency is 1 to 6 and under-frequency 7 to 12.
    ''' </summary>
    Public Enum Config_Freq
        额定频率 = 0     'X
        过频警告使能 = 1    'X
        过频警告值 = 2    'X
        过频警告延时 = 3    'X
        过频跳闸使能 = 4    'X
        过频跳闸值 = 5     'X
        过频跳闸延时 = 6     'X

        欠频警告使能 = 7    'X
        欠频警告值 = 8    'X
        欠频警告延时 = 9    'X
        欠频跳闸使能 = 10    'X
        欠频跳闸值 = 11    'X
        欠频跳闸延时 = 12    'X
        保留13 = 13    'X
        保留14 = 14    'X
        保留15 = 15    'X
        总数 = 16    'X
    End Enum
    ''' <summary>
    ''' Same triple layout for over-current at 5 to 10, over-power at 11 to 16 and reverse power at
    ''' 17 to 22.
    ''' </summary>
    Public Enum Config_Current
        电流互感器变比 = 0    'X
        额定满载电流 = 1    'X
        额定功率 = 2    'X
        保留3 = 3
        保留4 = 4

        过流警告使能 = 5    'X
        过流警告值 = 6    'X
        过流警告延时 = 7    'X
        过流跳闸使能 = 8    'X
        过流跳闸值 = 9    'X
        过流跳闸延时 = 10    'X

        过功率警告使能 = 11    'X
        过功率警告值 = 12    'X
        过功率警告延时 = 13    'X
        过功率跳闸使能 = 14    'X
        过功率跳闸值 = 15    'X
        过功率跳闸延时 = 16    'X

        逆功率警告使能 = 17    'X
        逆功率警告值 = 18    'X
        逆功率警告延时 = 19    'X
        逆功率跳闸使能 = 20    'X
        逆功率跳闸值 = 21    'X
        逆功率跳闸延时 = 22    'X
        保留23 = 23    'X
        保留24 = 24    'X
        保留25 = 25    'X
        保留26 = 26    'X
        总数 = 27    'X
    End Enum
    Public Enum Config_Module
        模块类型 = 0     'X
        模块地址 = 1    'X
        CAN通信波特率 = 2   'X
        密码设置 = 3    'X
        语言选择 = 4    'X
        保留5 = 5    'X
        保留6 = 6    'X
        保留7 = 7    'X
        保留8 = 8    'X
        保留9 = 9    'X
        总数 = 10    'X
    End Enum
    ''' <summary>
    ''' Each output takes a stride of four slots. Output n's function is at (n-1)*4 and its type at
    ''' (n-1)*4+1, so output 3 uses 8 and 9. The stride matches Output_Set's 总数 of 4.
    ''' </summary>
    Public Enum Config_Output
        输出口1功能配置 = 0    'X
        输出口1输出类型 = 1     'X
        保留2 = 2       'X
        保留3 = 3    'X

        输出口2功能配置 = 4    'X
        输出口2输出类型 = 5    'X
        保留6 = 6    'X
        保留7 = 7    'X

        输出口3功能配置 = 8    'X
        输出口3输出类型 = 9    'X
        保留10 = 10    'X
        保留11 = 11    'X

        输出口4功能配置 = 12    'X
        输出口4输出类型 = 13    'X
        保留14 = 14    'X
        保留15 = 15    'X
        总数 = 16    'X
    End Enum
    ''' <summary>
    ''' Values run without gaps from 0 to &amp;H0F and there is no 总数 entry, so all sixteen states
    ''' fit in four bits.
    ''' </summary>
    Public Enum AvTime
        不使用 = &H0000      'X
        待机 = &H0001        'X
        预热 = &H0002        'X
        燃油输出 = &H0003    'X
        起动 = &H0004         'X
        起动间隔 = &H0005    'X
        安全延时 = &H0006    'X
        开机怠速 = &H0007    'X
        高速暖机 = &H0008    'X
        等待带载 = &H0009     'X
        正常运行 = &H000A     'X
        高速散热 = &H000B    'X
        停机怠速 = &H000C    'X
        得电停机 = &H000D    'X
        等待停稳 = &H000E    'X
        停机失败 = &H000F    'X
    End Enum
    ''' <summary>
    ''' Energy and run-time counters are low/high pairs with the low word at the even index. The
    ''' start count at 8 is a single word, and the clock runs from year to second at 9 to 14.
    ''' </summary>
    Public Enum HMC6_AddrAny
        累计有功电能L = 0         'X
        累计有功电能H = 1         'X
        累计无功电能L = 2    'X
        累计无功电能H = 3   'X
        累计视在电能L = 4    'X
        累计视在电能H = 5   'X
        累计运行时间L = 6    'X
        累计运行时间H = 7    'X
        累计开机次数 = 8      'X

        时钟年 = 9       'X
        时钟月 = 10      'X
        时钟日 = 11      'X
        时钟时 = 12      'X
        时钟分 = 13      'X
        时钟秒 = 14      'X
        总数 = 15        'X
    End Enum
    ''' <summary>
    ''' Output commands start at 20, so output n sits at 19+n; output 6 is 25. Values 13 to 19 are
    ''' reserved.
    ''' </summary>
    Public Enum HMC6_Fun05
        遥控开机按键 = 0    'X
        遥控停机按键 = 1    'X
        保留2 = 2    'X
        遥控自动按键 = 3    'X
        遥控半自动按键 = 4    'X
        遥控合闸按键 = 5    'X
        遥控分闸按键 = 6    'X

        遥控上翻按键 = 7    'X
        遥控下翻按键 = 8    'X
        遥控向左按键 = 9    'X
        遥控向右按键 = 10    'X
        遥控确定按键 = 11    'X
        遥控优先级按键 = 12    'X
        保留13 = 13    'X
        保留14 = 14    'X
        保留15 = 15    'X
        保留16 = 16    'X
        保留17 = 17    'X
        保留18 = 18    'X
        保留19 = 19    'X
        遥控输出口1输出 = 20   'X
        遥控输出口2输出 = 21    'X
        遥控输出口3输出 = 22    'X
        遥控输出口4输出 = 23    'X
        遥控输出口5输出 = 24   'X
        遥控输出口6输出 = 25    'X
        遥控输出口7输出 = 26    'X
        遥控输出口8输出 = 27    'X
        遥控输出口9输出 = 28   'X
        遥控输出口10输出 = 29   'X
        遥控输出口11输出 = 30   'X
        遥控输出口12输出 = 31  'X
        遥控输出口13输出 = 32  'X
        遥控输出口14输出 = 33  'X
        遥控输出口15输出 = 34  'X
        总数 = 35        'X
    End Enum
    '++++++++++++++++++++++++++++++++++++++++++++++
    Public Enum Log
        总数 = 398
    End Enum
    ''' <summary>
    ''' The index is the string number minus one.
    ''' </summary>
    Public Enum String_Set
        字符串1 = 0                'X
        字符串2 = 1                         'X
        字符串3 = 2             'X
        字符串4 = 3               'X
        字符串5 = 4               'X
        字符串6 = 5               'X
        字符串7 = 6               'X
        字符串8 = 7               'X
        字符串9 = 8                  'X
        字符串10 = 9                'X
        总数 = 10          'X
    End Enum
    Public Const CompanyJZAddr As UInt16 = 9000
    ''' <summary>
    ''' 9018 is CompanyJZAddr plus CompanyJZ.累计有功电能L (9000 + 18), so it points at the first energy
    ''' word of that block. Changing either constant or that enum value breaks the match.
    ''' </summary>
    Public Const CompanyJZAddr1 As UInt16 = 9018
    '+++++++++++++++++++++++++++++++++++++++++++++++
End Module
