Namespace CALTEDEX
Module ParaSet
    '提示信息，info_Text_C 与 info_Text_E 按此顺序排列
    Enum info_Text
        读取配置数据错误
        字符不存在_请选用其它字符
        字库不正确_请与厂家联系
    End Enum
    ''' <summary>
    ''' Indexed by info_Text; Info picks the Chinese or English list by the language flag.
    ''' </summary>
    Public info_Text_C() As String = {"读取配置数据错误", "字符不存在，请选用其它字符", "字库不正确，请与厂家联系"}
    Public info_Text_E() As String = {"Error reading the configuration data", "Character does not exist, please choose another one", "Font library is incorrect, please contact the manufacturer"}

    '输入功能名称，前3个字符为编号(DInItemStr 去掉)
    Public Input_C() As String = {"00 未使用", "01 远程启动", "02 远程停机", "03 紧急停机", "04 灯测试", "05 报警复位", "06 越控模式输入"}
    ''' <summary>
    ''' Both lists share positions, so a code picks the same function in either language; the tests
    ''' find that a code past the list reads as entry 0.
    ''' </summary>
    Public Input_E() As String = {"00 Not Used", "01 Remote Start", "02 Remote Stop", "03 Emergency Stop", "04 Lamp Test", "05 Alarm Reset", "06 Over Control"}
    '输出功能名称，前4个字符为编号(OutItemStr 去掉)
    Public Output_C() As String = {"000 未使用", "001 启动输出", "002 停机输出", "003 公共报警", "004 公共警告", "005 发电合闸", "006 发电分闸"}
    ''' <summary>
    ''' Entry 5 is the generator close output in both lists.
    ''' </summary>
    Public Output_E() As String = {"000 Not Used", "001 Start Output", "002 Stop Output", "003 Common Alarm", "004 Common Warning", "005 Gen Close", "006 Gen Open"}

    '发动机设置页的列表
    Public SPN_C() As String = {"SPN V1", "SPN V2", "SPN V3", "SPN V4"}
    Public EngineType_C() As String = {"普通发动机", "J1939通用发动机"}
    ''' <summary>
    ''' Index 0 is the conventional engine and index 1 the J1939 one in both lists.
    ''' </summary>
    Public EngineType_E() As String = {"Conventional Engine", "J1939 Generic Engine"}
End Module
End Namespace
