' Jobs 10 and 11: name encoding and the display helpers of Common, in both languages.
Public Class CommonTests

    <Fact>
    Public Sub NamesRoundTripThroughEachBufferAndMissingCharactersAreDropped()
        Rig.Buffers()
        ' Names are coded through the ANSI code page, as on a Chinese system.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("zh-CN")
        ' Small character tables make the result easy to trace: 电 and 源 sit at positions 0 and 1
        ' of StrWord, and the same positions of StrWord560 hold 主 and 备, which is what reading
        ' through the RPU560 table returns below.
        StrWord = "电源额定压"
        StrWord560 = "主备用"
        For buffer As Byte = 0 To 2
            Set_Str_Name(100, "电源AB额定", buffer)
            Assert.Equal("电源AB额定", Get_Str_Name(100, buffer))
        Next
        ' Ten words hold at most twenty ASCII characters.
        Set_Str_Name(100, "ABCDEFGHIJKLMNOPQRSTUVWXYZ", 2)
        Assert.Equal("ABCDEFGHIJKLMNOPQRST", Get_Str_Name(100, 2))
        ' The same codes read through the RPU560 table give its characters.
        Set_Str_Name(100, "电源", 2)
        Assert.Equal("主备", Get_Str_Name(100, 2, False))
        ' 鸟 is in neither table, so it is dropped while the other characters survive.
        Assert.Equal("电压A", Str_sd("电鸟压A", False))
        Threading.Thread.CurrentThread.CurrentCulture = culture
    End Sub

    <Fact>
    Public Sub TimeAndValueFormatting()
        ' Zero parts are left out, but a bare minute or hour keeps its trailing space. 90061 s is
        ' one day, hour, minute and second, and DisTime(9, 10) counts 9 × 10 = 90 s.
        Assert.Equal(New String() {"59s", "2min ", "1h ", "1h 5s", "1h 1min 1s", "1d 1h 1min 1s", "1min 30s"},
                     New String() {DisTime(59), DisTime(120), DisTime(3600), DisTime(3605), DisTime(3661), DisTime(90061), DisTime(9, 10)})
        ' Pressure 100 kPa also shows as 1.00 Bar and 14.50 Psi, and 25 °C is 25 × 9 / 5 + 32 = 77
        ' °F.
        Assert.Equal("100kPa,1.00Bar,14.50Psi", Get_Sensor_DisData(1, 100))
        Assert.Equal("25°C,77°F", Get_Sensor_DisData(2, 25))
        Assert.Equal("++++%", Get_Sensor_DisData(3, 32767))
        Assert.Equal("150.0", Get_Sensor_DisData(6, 1500))
        Dim lab As New Label()
        ' The last argument is the number of decimals: 2455 with one decimal is 245.5.
        Data_dis(lab, 2455, "V", 1)
        Assert.Equal("245.5V", lab.Text)
        Data_dis(lab, 32766, "V", 2)
        Assert.Equal("####V", lab.Text)
    End Sub

    <Fact>
    Public Sub NamesAndMessagesFollowTheLanguage()
        Rig.Buffers()
        ModConfig(5) = 1
        InitValue(1) = "0"
        Assert.Equal(New String() {"远程启动", "启动输出", "发电合闸", "读取配置数据错误", "01 远程启动", "传感器2"},
                     New String() {DInItemStr(1), OutItemStr(1), EventLogName(0, 4), Info(ParaSet.info_Text.读取配置数据错误), Get_Input_String(5, 0, False), Get_Sensor_String(2, 0)})
        InitValue(1) = "1"
        Assert.Equal(New String() {"Remote Start", "Start Output", "Gen Closed", "Error reading the configuration data", "001 Start Output", "Sensor 2"},
                     New String() {DInItemStr(1), OutItemStr(1), EventLogName(0, 4), Info(ParaSet.info_Text.读取配置数据错误), Get_Output_String(5, 0), Get_Sensor_String(2, 0)})
        ' An input code past the list falls back to "not used".
        Assert.Equal("Not Used", DInItemStr(999))
    End Sub

    <Fact>
    Public Sub BitAndIntegerHelpers()
        ' Bits 4 to 7 of &H1234 hold 3; ValueSet writes 5 there, giving &H1254.
        Assert.Equal(&H1254US, ValueSet(&H1234, 5, 4))
        ' BitSet(True, 0, 3) sets bit 3, giving 8, and BitSet(False, &HFF, 0) clears bit 0, giving
        ' &HFE.
        Assert.Equal(New UInt16() {8, &HFE}, New UInt16() {BitSet(True, 0, 3), BitSet(False, &HFF, 0)})
        Assert.True(BitDataN(&H20, 5))
        Assert.False(BitDataN(&H20, 4))
        ReDim BitData(232)
        BitData(1) = &H180
        ' Bit numbers count the low byte of each word after its high byte.
        Assert.Equal(New Boolean() {True, True, False}, New Boolean() {BitState(16), BitState(31), BitState(17)})
        ' Each conversion reinterprets the same bits: 65535 is -1 in 16 bits and 4294967294 is -2
        ' in 32 bits.
        Assert.Equal(New Short() {-1, 32767}, New Short() {Cint16(65535), Cint16(32767)})
        Assert.Equal(65535US, Cuint16(-1))
        Assert.Equal(-2, Cint32(4294967294UI))
        Assert.Equal(4294967294UI, Cuint32(-2))
    End Sub

    <Fact>
    Public Sub LampsShowLitOrUnlitImages()
        Dim pb As New PictureBox()
        ' Pixel (0, 0) of the image that was set tells which picture was chosen.
        Dim colour = Function() CType(pb.Image, Bitmap).GetPixel(0, 0).ToArgb()
        LedDisplayN_3c(pb, &H2, 1, 1)
        Assert.Equal(Color.Lime.ToArgb(), colour())
        LedDisplayN_3c(pb, &H2, 0, 2)
        Assert.Equal(Color.Olive.ToArgb(), colour())
        DigitalDisplayN(pb, 1, 0)
        Assert.Equal(My.Resources.开关_合.GetPixel(0, 0).ToArgb(), colour())
        ReDim BitData(232)
        LedDisplay(pb, 0)
        Assert.Equal(Color.Maroon.ToArgb(), colour())
    End Sub
End Class
