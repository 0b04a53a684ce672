' Job 2 (Modbus link) and job 13 (USB transport), through Common.OpenCom and ReadWriteData.
Public Class LinkTests

    Private Shared Sub Connect(ByVal port As String)
        InitValue(2) = port
        ComCmd.RConfig = False
        Assert.True(OpenCom())
    End Sub

    <Fact>
    Public Sub ReadsInFramesAndWritesThroughTheController()
        Using r As New Rig("0x0000 7" & vbLf & "0x0077 1234" & vbLf & "0x0078 5" & vbLf & "0x018D 42")
            Connect(r.AppEnd)
            Assert.True(ReadWriteData(1, 3, &H0, 398))
            Assert.False(ComData_Err)
            ' 398 words come in frames of 120: words 119 and 120 sit on either side of a frame edge.
            Assert.Equal(New UInt16() {7, 1234, 5, 42}, New UInt16() {InData(0), InData(119), InData(120), InData(397)})
            Assert.True(ReadWriteData(1, 6, &H5, 321))
            Assert.True(ReadWriteData(1, 3, &H0, 10))
            Assert.Equal(321, CInt(InData(5)))
        End Using
    End Sub

    <Fact>
    Public Sub CrcIsModbusLowByteFirst()
        CRCH = 255
        CRCL = 255
        For Each b As Byte In New Byte() {1, 3, 0, 0, 0, 10}
            Calc_CRC(b)
        Next
        Assert.Equal(New Byte() {&HC5, &HCD}, New Byte() {CRCL, CRCH})
    End Sub

    ' The test answers on the line itself (Rig.Serve) and reads the given number of words at 0.
    Private Shared Function Answer(ByVal r As Rig, ByVal reply As Func(Of Byte(), Byte()), ByVal words As UInt16) As Boolean
        r.Serve(reply)
        Connect(r.AppEnd)
        Return ReadWriteData(1, 3, &H0, words)
    End Function

    <Fact>
    Public Sub BadCrcIsTriedThreeTimesThenDataError()
        Using r As New Rig()
            ' Each request gets a reply of the right length whose CRC is wrong.
            Assert.False(Answer(r, Function(q) New Byte() {1, 3, 2, 0, 9, 0, 0}, 1))
            Assert.Equal(3, r.Requests)
            Assert.True(ComData_Err)
        End Using
    End Sub

    <Fact>
    Public Sub SilentLineTimesOutAfterOneSecond()
        Using r As New Rig()
            Dim sw = Diagnostics.Stopwatch.StartNew()
            Assert.False(Answer(r, Function(q) Nothing, 1))
            Assert.InRange(sw.ElapsedMilliseconds, 950, 2900)
            Assert.True(ComData_Err)
        End Using
    End Sub

    <Fact>
    Public Sub FrameThatFailsItsTriesFailsTheWholeRead()
        Using r As New Rig()
            ' 121 words: the first frame (words 0..119) gets bad CRCs, the second (word 120) a good reply.
            Dim good() As Byte = Rig.Reply(New UInt16() {9})
            Assert.False(Answer(r, Function(q) If(q(3) = 0, New Byte(244) {}, good), 121))
            Assert.Equal(3, r.Requests)
            Assert.True(ComData_Err)
        End Using
    End Sub

    <Fact>
    Public Sub UsbReportsGoToTheControllerInFramesOf93()
        Using r As New Rig("0x005C 93" & vbLf & "0x005D 94")
            Environment.SetEnvironmentVariable("CALTEDEX_USB_LINK", r.AppEnd)
            Connect("USB")
            Assert.True(USB_Com)
            Assert.True(ReadWriteData(1, 3, &H0, 100))
            Assert.Equal(New UInt16() {93, 94}, New UInt16() {InData(92), InData(93)})
        End Using
    End Sub
End Class
