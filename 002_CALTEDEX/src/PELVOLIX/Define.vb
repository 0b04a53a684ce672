' Holds the program-wide state of the PELVOLIX namespace as members of one VB module, so every
' form and routine in the namespace reads and writes the same serial port, flags, device buffers,
' font tables and settings without passing them around. Nothing here runs logic: each member is a
' constant, a field set when the module is first accessed, or an array left Nothing until it is
' allocated. Because all state is shared, changing a field's type or array bounds affects every
' user at once.
Imports System.IO.Ports


Namespace PELVOLIX
Module Define

#Region "常用结构体定义"
    ''' <summary>
    ''' 总数 equals the count of the three values before it, so adding a new action means moving 总数 up
    ''' to stay last.
    ''' </summary>
    Enum Action As Byte
        报警停机 = 0    '报警停机
        警告 = 1        '警告
        指示 = 2        '指示
        总数 = 3        '总数
    End Enum

    Enum Language As Integer
        简体中文 = 0
        英文 = 1
        其它 = 2
    End Enum

    ''' <summary>
    ''' Cmd is a value type, so copying ComCmd into a local variable gives an independent copy, and
    ''' changes to that copy do not reach the shared field.
    ''' </summary>
    Public Structure Cmd
        Public RConfig As Boolean         '读标样
        Public WConfig As Boolean         '写标样
        Public RemoteControl As Byte
        Public RData As Boolean           '读数据
        Public RModeConfig As Boolean     '读模板
        Public ClrEventLog As Boolean     '清除事件日志
        Public ReadEventLog As Boolean    '读事件日志
        Public ReadAlarmOrEventLog As Boolean '读警告和事件日志
        Public ReadJZData As Boolean            '读校值数据
        ''' <summary>
        ''' Unlike the Boolean flags beside it, this member is a UInt32 and RemoteControl is a Byte,
        ''' so both can carry more than an on/off state.
        ''' </summary>
        Public WriteJZData As UInt32           '写校值数据
    End Structure
#End Region
    '曲线
    Public Curve_Type As Byte      ' 曲线类型
    Public Curve_Caption As String          '曲线标题
    Public Curve_CommBox As ComboBox

#Region "锅炉数据定义"

    ''' <summary>
    ''' The port is created with default settings when the module is first accessed, and every
    ''' caller shares this one instance.
    ''' </summary>
    Public COM As SerialPort = New SerialPort    '串口
    ''' <summary>
    ''' Both error flags start True, so they report the error state until something assigns them.
    ''' </summary>
    Public Com_Err As Boolean = True
    Public ComData_Err As Boolean = True

    '-----------联调新加的变量
    Public RemoteContorlFlag As Byte = 1
    Public CancelFlag As Byte = 1
    Public ContorlTypeStr As String = "CALTEDEX"
    Public ContorlSoftVerStr As String = "1.0.0.1"
    Public ReadWriteFlag As Byte    '支持远程控制的仪表联调测试

    '***仪表端发的过来的
    Public ContorlType As UInt16
    Public ContorlSoftVer As UInt16 = 1
    '-----------联调新加的变量

    Public Const Mode_Version As UInt16 = 10   '模板版本  此版本已弃之不用转由软件中的RemoteContorlFlag自行处理指令兼容
    Public SpeedFlag As Boolean = True


    Public CRCL As Byte
    Public CRCH As Byte
    ''' <summary>
    ''' Arrays declared without bounds, like this one and the buffers below, stay Nothing until
    ''' ReDim or assignment, so reading them first throws.
    ''' </summary>
    Public InData() As UInt16        '发送转换后的数据
    Public ModAddr As Byte            '通讯控制器地址

    Public Tmr_Rxd_Flag As Boolean   '接收超时标志

    Public Com_Hold As Boolean        '数据正在接收标志
    Public FirstConnect As Boolean    '第一次读取数据


#End Region


#Region "子窗体用的变量定义"
    Public OtherStrWord As String
    Public OtherStrAsc As String
    Public LabelStrWord As String
    Public MenuString As String

    Public OtherStrWordUcode As String
    Public OtherStrAscUcode As String
    Public LabelStrWordUcode As String
    Public StrWordUcode As String
    Public StrWord As String

    Public StrWord560 As String


    '工作页码
    Public WorkNum As Byte
    Public DelayDisplayTime As Byte
    Public Tag_treeview As Integer          '树形控制打开窗体的判断                   
#End Region

#Region "字库用的变量定义"
    '=======写字库用的
    Public Display_Str As Boolean = False
    Public Display_Output_Costom As Boolean = False

    Public ZK_Num_HZ As Integer
    Public ZK_Num_OHZ As Integer
    Public ZK_Num_OASC As Integer
    Public ZK_Num_Label As Integer
#End Region

#Region "单片机缓冲区"

    ' 单片机内的数据
    Public InitConfig() As UInt16
    Public IndataConfig() As UInt16
    Public ModConfig() As UInt16
    Public RealTimeData() As UInt16
    Public BitData() As UInt16


    Public ComCmd As Cmd
    Public JZSJData() As UInt16
    Public JZDataBuf() As UInt16
    Public JZAddrBuf() As UInt16

    ''' <summary>
    ''' The offsets rise from PY1 to PYMAX (1021). The CN start (601) and US start (811) are 210
    ''' apart, and PYMAX is 210 above the US start, so both string ranges are the same size.
    ''' </summary>
    Public Const TALDAVEX6000_PY1 As Integer = 14
    Public Const TALDAVEX6000_PY2 As Integer = 57
    Public Const TALDAVEX6000_PY3 As Integer = 267
    Public Const TALDAVEX6000_PY4 As Integer = 327
    Public Const TALDAVEX6000_PY5 As Integer = 399
    Public Const TALDAVEX6000_PY6 As Integer = 409
    Public Const TALDAVEX6000_PY7 As Integer = 505
    Public Const TALDAVEX6000_PYStrStart As Integer = 601
    Public Const TALDAVEX6000_PYStrStart_US As Integer = 811
    Public Const TALDAVEX6000_PYMAX As Integer = 1021
    Public Const JZ_PY1 As Integer = 36
    Public Const RealData_PY1 As Integer = 59
    Public Const RealData_PY2 As Integer = 70

    Public EventLog(,) As String    '事件日志记录

    Public GetName() As String
    Public GetActionName() As String
    Public GetValue() As String

    '==测试用，可以在线修改指示、警告、停机文本
    Public Config_string_addr(0 To 20) As UInt16


    ''' <summary>
    ''' Each Config_string array shares the bounds 0 To 20 of Config_string_addr, giving 21 entries.
    ''' </summary>
    Public Config_string_define(0 To 20) As String
    Public Config_string_define_dis(0 To 20) As String
    Public Config_string_define_CN(0 To 20) As String
    Public Config_string_define_CN_dis(0 To 20) As String
    Public Config_string_define_US(0 To 20) As String
    Public Config_string_define_US_dis(0 To 20) As String

#End Region

#Region "汉字库中用到的变量定义"
    ''' <summary>
    ''' VB bounds are inclusive, so Hzk is 1024 rows of 24 bytes, Ezk 246 rows of 12, Tzk 512 rows
    ''' of 24 and Qzk 512 rows of 12.
    ''' </summary>
    Public Hzk(1023, 23) As Byte
    Public Ezk(245, 11) As Byte
    Public Tzk(511, 23) As Byte
    Public Qzk(511, 11) As Byte

    ''' <summary>
    ''' With the inclusive bound this buffer holds 88 bytes, and the four Short indexes below start
    ''' at 0.
    ''' </summary>
    Public LCD_Buffer(87) As Byte
    Public Wi As Short = 0
    Public Si As Short = 0
    Public Oi As Short = 0
    Public Qi As Short = 0
    Public WriteZiKuFlag As Boolean = True
#End Region

#Region "LCD背景色修改"
    Public LcdBackColor As New SolidBrush(Color.GreenYellow)   'SolidBrush
    Public LcdFontColor As New SolidBrush(Color.Black)
    ''' <summary>
    ''' InitStr has seven labels and InitValue(6) has seven slots, so index i of one pairs with
    ''' index i of the other.
    ''' </summary>
    Public InitStr() As String = {"模块", "语言", "端口", "波特率", "技术员1", "技术员2", "工程师"}
    Public InitValue(6) As String
#End Region

#Region "操作密码"
    ''' <summary>
    ''' A 2×2 table with indexes 0 and 1 in each dimension.
    ''' </summary>
    Public OperatePW(1, 1) As String
    Public OperatePower As Byte
#End Region


    '-------------------------------------------------------

#Region "指令处理"
    Public CloseForm As String  '关闭窗体标志
    Public USB_Com As Boolean              'USB通信标志
    Public ByteNum As String = ""

    Public YzCode As Byte               '校验码类型

    Public KeyName As String            '校值数据的名称
    Public ActionType() As String

    Public SensorIndex As Byte
    Public InputIndex As Byte
    Public Sensor_Addr As UInt32
    Public Sensor_Addr1 As UInt32

    Public ReturnFlag As Boolean

   
    Public LanguageNameStr As String    '语言类型
    Public LanguagePath As String       '语言文件路径

    Public WriteChinese As Boolean      '=======写中文字库用的
    Public WriteOther As Boolean        '=======写其他语言汉字库用的
    Public WStrWordUcodeFlag As Boolean

    ''' <summary>
    ''' The type codes 6000 and 4100 map to the same display string, which is also ContorlTypeStr,
    ''' so the string alone cannot tell them apart; only RPU560 (9220) has a string of its own.
    ''' </summary>
    Public Const TALDAVEX6000TYPE As UInt16 = 6000
    Public Const TALDAVEX6000TYPE_Str As String = "CALTEDEX"
    Public Const TALDAVEX6000TYPEA As UInt16 = 4100
    Public Const TALDAVEX6000TYPEA_Str As String = "CALTEDEX"
    Public Const RPU560 As UInt16 = 9220
    Public Const RPU560_Str As String = "RPU560"


#End Region

#Region "模板数量"
    Public Output_Frm_Num As Byte     'ObjectDefs.ini中的输出个数
    Public Input_Frm_Num As Byte      'ObjectDefs.ini中的输入个数
    Public Realay_define_Num As Byte  'ObjectDefs.ini中的输继电器出个数
    Public Sensor_Frm_Num As Byte      '探头个数
    Public Bat_Frm_Num As Byte         '电池信息
#End Region
End Module
End Namespace
