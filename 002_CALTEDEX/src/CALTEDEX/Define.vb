' Global state shared across the application: device configuration and live-data arrays, one
' serial port, command flags, LCD glyph buffers, language strings and fixed constants for offsets,
' versions and controller types. A VB Module's members are shared and visible without
' qualification, so every form reads and writes the same copies. Unsized arrays and structure
' arrays stay Nothing until other code allocates them. The serial port object exists from startup
' but stays closed until it is explicitly opened.
Imports System.IO.Ports


Namespace CALTEDEX
Module Define
    Enum Language As Int32
        简体中文 = 0
        英文
        其它
    End Enum
    ''' <summary>
    ''' These arrays have no bounds here, so they are Nothing until assigned, and indexing them
    ''' before allocation throws NullReferenceException.
    ''' </summary>
    Public InitConfig As UInt16()
    Public IndataConfig As UInt16()
    Public ModConfig As UInt16()
    Public RealTimeData As UInt16()
    Public BitData As UInt16()
    Public Curve_Type As Byte
    Public Curve_Caption As String
    Public Curve_CommBox As ComboBox
    Public DisCurve As Curve
    Public ReadWriteFlag As Byte
    '----------------------------------------------------------------------------
    '控制器软件版本控制，在与设备进行通讯时，软件会在建立连接的同时，
    '检查与设备的版本要求，如不符合要求，将拒绝连接通讯
    Public Const Mode_Version As UInt16 = 10
    '设备通讯地址，目前只支持1地址
    Public CRCL, CRCH, ModAddr As Byte

    Public InData As UInt16()
    '
    ' Details:  Define "Public" variables 
    '----------------------------------------------------------------------------
    Public Tmr_Rxd_Flag As Boolean       '串口超时标志，由定时器产生
    ''' <summary>
    ''' This and ComData_Err start True, so the program counts as disconnected and in error until a
    ''' successful connection clears them.
    ''' </summary>
    Public Com_Err As Boolean = True      '串口未连接时，该标志为TRUE
    '串口对象

    Public COM As SerialPort = New SerialPort
    '串口连接控制，如查询设备时，禁止用户打开串口...
    Public Com_Hold As Boolean
    Public FirstConnect As Boolean
    Public ToolStripTB4 As Boolean
    Public ComData_Err As Boolean = True  '通讯错误时，该标志为TRUE
    '列表控件对象
    Public Tag_treeview As Integer
    '语言设置
    Public MenuString As String
    Public OtherStrWord As String
    Public OtherStrAsc As String
    Public LabelStrWord As String
    Public OtherStrWordUcode As String
    Public OtherStrAscUcode As String
    Public LabelStrWordUcode As String
    Public DelayDisplayTime As Byte
    '确认键处理用
    Public ZK_Num_HZ As Integer
    Public ZK_Num_OHZ As Integer
    Public ZK_Num_OASC As Integer
    Public ZK_Num_Label As Integer
    '配置信息和事件记录..
    Public EventLog As String(,)
    ''' <summary>
    ''' Each of these three arrays is also Nothing until it is assigned.
    ''' </summary>
    Public GetName(), GetActionName(), GetValue() As String

    ''' <summary>
    ''' ComCmd is a structure held in a field, so ComCmd.RData = True changes the shared flags in
    ''' place. Copying it to a local first and setting the copy would leave the module's flags
    ''' unchanged.
    ''' </summary>
    Public ComCmd As Cmd

    Public JZSJData As UInt16()
    Public JZDataBuf As UInt16()
    Public JZAddrBuf As UInt16()

    ''' <summary>
    ''' These integer constants rise strictly from 14 up to TALDAVEX6000_PYMAX at 1023.
    ''' </summary>
    Public Const TALDAVEX6000_PY1 As Integer = 14
    Public Const TALDAVEX6000_PY2 As Integer = 59
    Public Const TALDAVEX6000_PY3 As Integer = 269
    Public Const TALDAVEX6000_PY4 As Integer = 329
    Public Const TALDAVEX6000_PY5 As Integer = 401
    Public Const TALDAVEX6000_PY6 As Integer = 411
    Public Const TALDAVEX6000_PY7 As Integer = 507
    Public Const TALDAVEX6000_PYStrStart As Integer = 603
    Public Const TALDAVEX6000_PYStrStart_US As Integer = 813
    Public Const TALDAVEX6000_PYMAX As Integer = 1023
    Public Const JZ_PY1 As Integer = 36
    Public Const RealData_PY1 As Integer = 71
    Public Const RealData_PY2 As Integer = 82
    Public Const RealData_PY3 As Integer = 165

    Public Structure Curve
        ''' <summary>
        ''' Points is Nothing in a new Curve until an array is assigned.
        ''' </summary>
        Dim Points() As PointF
    End Structure

    Public Structure Cmd
        '串口命令－－在事件定时器SerialPort_Tmr中进行命令分解
        Dim RConfig, WConfig As Boolean
        ''' <summary>
        ''' RemoteControl and WriteJZData hold numeric values, unlike the Boolean request flags
        ''' around them.
        ''' </summary>
        Dim RemoteControl As Byte
        Dim RData, RModeConfig As Boolean
        Dim ClrEventLog, ReadEventLog As Boolean
        Dim ReadAlarmOrEventLog As Boolean
        Dim ReadJZData As Boolean
        Dim WriteJZData As UInt32

    End Structure

    ''' <summary>
    ''' Members number from 0, so 总数 gets 3, which equals the count of the three members before it.
    ''' </summary>
    Enum Action As Byte
        报警停机 = 0
        警告
        指示
        总数
    End Enum

    '语言包中的注释文字相关定义
    Public InitStr() As String = {"模块", "语言", "端口", "波特率", "技术员1", "技术员2", "工程师"}
    ''' <summary>
    ''' An upper bound of 6 gives seven slots, one for each of the seven InitStr labels.
    ''' </summary>
    Public InitValue(6) As String
    '汉字显示部分用
    Public LCD_Buffer(87) As Byte '24*11
    ''' <summary>
    ''' VB bounds are inclusive, so Hzk holds 1024 rows of 24 bytes, Ezk 246 rows of 12, Tzk 512
    ''' rows of 24 and Qzk 512 rows of 12.
    ''' </summary>
    Public Hzk(1023, 23) As Byte  '24*24
    Public Ezk(245, 11) As Byte
    Public Tzk(511, 23) As Byte
    Public Qzk(511, 11) As Byte
    ''' <summary>
    ''' These brushes are created once and shared, so disposing either one would break any later
    ''' drawing that uses it.
    ''' </summary>
    Public LcdBackColor As New SolidBrush(Color.GreenYellow)
    Public LcdFontColor As New SolidBrush(Color.Black)
    Public ReturnFlag As Boolean
    Public LanguageNameStr, LanguagePath As String
    Public WriteChinese As Boolean
    Public WriteOther As Boolean
    Public OperatePW(1, 1) As String
    Public CloseForm As String
    '---------------------------------------------------------------------
    '操作权限
    Public OperatePower As Byte
    '远程控制相关
    Public RemoteContorlFlag As Byte = 1
    Public CancelFlag As Byte = 1 '当主界面打开时，禁止取消动作操作
    '控制器型号版本控制
    Public Const TALDAVEX6000TYPE As UInt16 = 6000
    ''' <summary>
    ''' Both controller type codes map to the same display string, and only RPU560 gets a distinct
    ''' name.
    ''' </summary>
    Public Const TALDAVEX6000TYPE_Str = "CALTEDEX"
    Public Const TALDAVEX6000TYPEA As UInt16 = 4100
    Public Const TALDAVEX6000TYPEA_Str = "CALTEDEX"
    Public Const RPU560 As UInt16 = 9220
    Public Const RPU560_Str = "RPU560"
    Public ContorlTypeStr As String = "CALTEDEX"
    ''' <summary>
    ''' Application.ProductVersion is read once, when the module initializes.
    ''' </summary>
    Public ContorlSoftVerStr As String = Application.ProductVersion
    Public ContorlSoftVer As UInt16 = 1
    '控制器类型
    Public USB_Com As Boolean
    Public YzCode As Byte
    Public KeyName As String
    Public ContorlType As UInt16
    Public ActionType() As String

    Public SpeedFlag As Boolean = True
    Public ByteNum As String = ""
    Public WorkNum As Byte '闪烁时表示闪烁窗口数量：1(号任务)，2（7-1把）

    '==============32bit=========================
    Public Sensor_Addr As UInt32
    Public Sensor_Addr1 As UInt32
    '=============================================
    Public Wi As Int16 = 0, Si As Int16 = 0, Oi As Int16 = 0, Qi As Int16 = 0
    'LCD_BUFFER计数标记
    Public WriteZiKuFlag As Boolean = True
    '写字库改为本地写，不需要VGA输出
    Public Display_Str As Boolean = False
    '显示发送的字符串
    Public Display_Output_Costom As Boolean = False
    '显示自定义输出函数
    Public SensorIndex, InputIndex As Byte

    Public Output_Frm_Num As Byte
    Public Input_Frm_Num As Byte
    Public Realay_define_Num As Byte
    Public Sensor_Frm_Num As Byte
    Public Bat_Frm_Num As Byte
    ''' <summary>
    ''' Each of these arrays and Config_string_addr uses the bounds 0 to 20, giving 21 slots, so one
    ''' index reaches the same position in all of them.
    ''' </summary>
    Public Config_string_define(0 To 20) As String
    Public Config_string_define_CN(0 To 20) As String
    Public Config_string_define_US(0 To 20) As String

    Public Config_string_define_dis(0 To 20) As String
    Public Config_string_define_CN_dis(0 To 20) As String
    Public Config_string_define_US_dis(0 To 20) As String

    Public Config_string_addr(0 To 20) As UInt16
    Public WStrWordUcodeFlag As Boolean
    Public StrWordUcode As String
    Public StrWord As String
    Public StrWord560 As String
End Module
End Namespace
