Option Strict Off
Option Explicit On
Imports System
Imports VB = Microsoft.VisualBasic
Imports System.IO.Ports
Imports System.IO
Imports System.Threading

Namespace CALTEDEX
''' <summary>
''' Holds the shared helpers for talking to a controller over a serial port or a USB HID device,
''' plus the display, text and settings code built on them. OpenCom picks the transport from
''' InitValue(2) and must succeed before ReadWriteData runs. ReadWriteData sends Modbus-RTU-style
''' 8-byte requests, polls for the reply until the Tmr_Rxd timeout sets Tmr_Rxd_Flag, checks the CRC
''' with Calc_CRC/ShiftR, and unpacks big-endian words into InData. ReadModConfig chains those reads
''' in a fixed order. The other routines share module-level state (InitValue, COM, USB_Com, Com_Err,
''' CRCH/CRCL, StrWord/StrWord560) to test bits, pick indicator images, format values, choose
''' Chinese or English text by InitValue(1), read and write Init.ini, and pack 10-word name fields
''' against the character tables ReadWords loads from fonts.h.
''' </summary>
Module Common
    ''' <summary>
    ''' Serves as the one-second reply timeout for ReadWriteData. Its Tick runs on the UI thread,
    ''' which is why the wait loops call Application.DoEvents; without that the flag would never be
    ''' set.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Windows.Forms.Timer
    ''' <summary>
    ''' Returns True when the chosen transport is ready. For "USB" it closes any open serial port
    ''' and only sets USB_Com. For a serial port already open under the configured name, it returns
    ''' without reopening. An open port with a different name is closed and reopened under the new
    ''' name.
    ''' </summary>
    Function OpenCom() As Boolean
        On Error GoTo Err_Pro

        If InitValue(2) = "USB" Then
            If COM.IsOpen = True Then
                COM.Close()
            End If
            USB_Com = True
        Else
            USB_Com = False
            If COM.IsOpen = True Then
                If COM.PortName <> InitValue(2) Then
                    COM.Close()
                Else
                    Com_Err = False
                    Return True
                End If
            Else
                ' A failed open leaves Com_Err True. Later calls then fail at once, with no
                ' further message box, until the configured port name changes or another open
                ' succeeds.
                If Com_Err = True And COM.PortName = InitValue(2) Then
                    Return False
                End If
            End If
            COM.PortName = InitValue(2)
            COM.Open()
        End If
        Com_Err = False
        Return True
' The normal paths return before this label, so it is reached only through On Error. It reports
' the error text and marks the port as failed.
Err_Pro:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        Com_Err = True
        Return False
    End Function

    ''' <summary>
    ''' Reinterprets a 16-bit pattern as two's complement, for example 65535 becomes -1 and 32768
    ''' becomes -32768. The subtraction is done in Integer, so it cannot overflow.
    ''' </summary>
    Function Cint16(ByVal Data As UInt16) As Short
        If Data < 32768 Then
            Return CShort(Data)
        Else
            Return CShort(Data - 65536)
        End If
    End Function
    ''' <summary>
    ''' The inverse of Cint16: -1 becomes 65535, and non-negative values pass through unchanged.
    ''' </summary>
    Function Cuint16(ByVal Data As Short) As UInt16
        If Data < 0 Then
            Return CUShort(65536 + Data)
        Else
            Return CUShort(Data)
        End If
    End Function

    ''' <summary>
    ''' The same reinterpretation for 32 bits, done in Long arithmetic: 4294967295 gives -1 and
    ''' 2147483648 gives Integer.MinValue.
    ''' </summary>
    Function Cint32(ByVal Data As UInt32) As Integer
        If Data < 2147483648 Then
            Return CInt(Data)
        Else
            Return CInt(Data - 4294967296)
        End If
    End Function
    ''' <summary>
    ''' The inverse of Cint32: -1 becomes 4294967295.
    ''' </summary>
    Function Cuint32(ByVal Data As Integer) As UInt32
        If Data < 0 Then
            Return CUInt(4294967296 + Data)
        Else
            Return CUInt(Data)
        End If
    End Function


    ''' <summary>
    ''' Reads the configuration blocks with function 3 in a fixed order and returns False as soon as
    ''' any read fails. Blocks longer than one frame are split by ReadWriteData. The progress bar on
    ''' FrmMain is advanced only while ComCmd.WConfig is False.
    ''' </summary>
    Function ReadModConfig() As Boolean
        Dim RetValue As Boolean = False
        If OpenCom() = False Then
            Exit Function
        End If
        If ReadWriteData(ModAddr, 3, &H1000S, 14) = True Then
            If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 6
            ' The length of the 0x1100 block depends on RealTimeData(26): 45 words when it is at
            ' least 0x1C, otherwise 43.
            If RealTimeData(26) >= &H1C Then
                If ReadWriteData(ModAddr, 3, &H1100S, 45) = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 18
                Else
                    Exit Function
                End If
            Else
                If ReadWriteData(ModAddr, 3, &H1100S, 43) = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 18
                Else
                    Exit Function
                End If
            End If
            If ReadWriteData(ModAddr, 3, &H1200S, 10) = True Then
                If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 24
            Else
                Exit Function
            End If
            If ReadWriteData(ModAddr, 3, &H1300S, 210) = True Then
                If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 28
            Else
                Exit Function
            End If
            ' ContorlSoftVer 0 reads 36 words at 0x1700; any other value reads 60.
            If ContorlSoftVer = 0 Then
                If ReadWriteData(ModAddr, 3, &H1700S, 36) = True Then
                    If ComCmd.WConfig = False Then
                        FrmMain.ToolStripProgressBar1.Value = 36
                    End If
                Else
                    Exit Function
                End If
            Else
                If ReadWriteData(ModAddr, 3, &H1700S, 60) = True Then
                    If ComCmd.WConfig = False Then
                        FrmMain.ToolStripProgressBar1.Value = 36
                    End If
                Else
                    Exit Function
                End If
            End If

            If ReadWriteData(ModAddr, 3, &H1800S, 72) = True Then
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 42
                End If
            Else
                Exit Function
            End If

            If ReadWriteData(ModAddr, 3, &H3000S, 96) = True Then
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 66
                End If
            Else
                Exit Function
            End If
            If ReadWriteData(ModAddr, 3, &H2000S, 96) = True Then
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 82
                End If
            Else
                Exit Function
            End If

            ' With ContorlSoftVer 0 only 170 words at 0x8000 are read. Otherwise 210 words are
            ' read at both 0x8000 and 0x9000. Over serial each 210-word read goes out as a
            ' 120-word and a 90-word frame.
            If ContorlSoftVer = 0 Then
                If ReadWriteData(ModAddr, 3, &H8000, 170) = True Then
                    If ComCmd.WConfig = False Then
                        FrmMain.ToolStripProgressBar1.Value = 100
                    End If
                Else
                    Exit Function
                End If
            Else
                If ReadWriteData(ModAddr, 3, &H8000, 210) = True Then
                    If ComCmd.WConfig = False Then
                        FrmMain.ToolStripProgressBar1.Value = 100
                    End If
                Else
                    Exit Function
                End If
                If ReadWriteData(ModAddr, 3, &H9000, 210) = True Then
                    If ComCmd.WConfig = False Then
                        FrmMain.ToolStripProgressBar1.Value = 100
                    End If
                Else
                    Exit Function
                End If

            End If
            RetValue = True
        End If
        Return RetValue

    End Function

    ''' <summary>
    ''' Sends one request per chunk and, for replies, copies the data words into InData. ByteNum 0
    ''' means the reply length is derived from the function code; a caller may pass the length
    ''' instead. Com_Hold stays True during the exchange. The result is False on any failure, and
    ''' ComData_Err mirrors it.
    ''' </summary>
    Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        Dim InputBuf() As Byte
        Dim i, ComLeng, MaxLeng, CRCValue As UInt16
        Dim Offset As UInt16 = 0
        Dim Buf_Num As UInt16 = 0
        Dim Ret_Value As Boolean
        ' This counter is never reset between chunks. A multi-chunk call therefore gets three
        ' attempts in total, not three per chunk.
        Dim Retry_Num As Byte = 3
        Dim StartBuf As Byte = 3
        CRCValue = 0
        On Error GoTo Err_pro
        Com_Hold = True
        Do
            ' Over USB each frame carries at most 93 words, and the address byte is replaced by a
            ' rolling YzCode that runs 1 to 255 and wraps back to 1. Serial frames carry up to 120
            ' words with the caller's address.
            If USB_Com = True Then
                MaxLeng = 93
                If YzCode = 255 Then YzCode = 0
                YzCode += 1
                Addr = YzCode
            Else
                MaxLeng = 120
            End If
            ' Only function 3 reads are split. Any other function code sends DataLeng as is.
            If DataLeng > MaxLeng And FunNum = 3 Then
                ComLeng = MaxLeng
            Else
                ComLeng = DataLeng
            End If
' The retry target. It jumps past the chunk setup, so a retry resends the same chunk with the same
' address code.
loop1:
            Ret_Value = False
            If Com_Err = True Then Exit Do
            If ByteNum = 0 Then
                If FunNum = 3 Then

                    ' A function 3 reply is address, function, byte count, 2*ComLeng data bytes
                    ' and a 2-byte CRC. Reading 10 words expects 25 bytes, with the data starting
                    ' at index 3.
                    ByteNum = (ComLeng * 2) + 5
                    Buf_Num = ByteNum - 5
                    StartBuf = 3
                ElseIf FunNum = 5 Then
                    ByteNum = 8
                    Buf_Num = ByteNum - 6
                    StartBuf = 4
                ElseIf FunNum = 6 Then
                    ByteNum = 8
                    Buf_Num = ByteNum - 6
                    StartBuf = 3

                End If
            Else
                ' With a caller-supplied length, function 12 takes data from index 2 and has 4
                ' overhead bytes. Every other function takes data from index 3 and has 5 overhead
                ' bytes.
                If FunNum = 12 Then
                    Buf_Num = ByteNum - 4
                    StartBuf = 2
                Else
                    Buf_Num = ByteNum - 5
                    StartBuf = 3
                End If
            End If
            ' Builds address, function, start register (StartAddr plus the words already read),
            ' count and CRC. For functions 5 and 6 the count field carries DataLeng, so DataLeng
            ' is the value written.
            ReDim InputBuf(7)
            InputBuf(0) = Addr
            InputBuf(1) = FunNum
            InputBuf(2) = (StartAddr + Offset) >> 8
            InputBuf(3) = (StartAddr + Offset) And 255
            InputBuf(4) = ComLeng >> 8
            InputBuf(5) = ComLeng And 255
            ' CRCH/CRCL are module-level, so they must be reseeded to FFFF before every frame. The
            ' CRC is then stored low byte first.
            CRCH = 255
            CRCL = 255

            Calc_CRC(InputBuf(0))
            Calc_CRC(InputBuf(1))
            Calc_CRC(InputBuf(2))
            Calc_CRC(InputBuf(3))
            Calc_CRC(InputBuf(4))
            Calc_CRC(InputBuf(5))
            InputBuf(6) = CRCL
            InputBuf(7) = CRCH
            If USB_Com = True Then
                ' A USB write that returns 0 ends the loop with a False result and no retry.
                If USB_HID.WriteReport(InputBuf) = 0 Then Exit Do
            Else
                COM.WriteTimeout = 2
                COM.ReadTimeout = 1
                ' Clearing both buffers first keeps stale bytes from an earlier exchange out of
                ' this reply.
                COM.DiscardOutBuffer()
                COM.DiscardInBuffer()
                COM.Write(InputBuf, 0, 8)
            End If

            ' ByteNum stays 0 only for a function code other than 3, 5 or 6 with no length given.
            ' Such a request is sent and the function returns False at once without reading a
            ' reply.
            If ByteNum = 0 Then
                Exit Function
            End If
            ReDim InputBuf(ByteNum - 1)
            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 1000
            Tmr_Rxd.Enabled = True
            If USB_Com = True Then
                While Tmr_Rxd_Flag = False
                    If USB_HID.ReadReport(InputBuf) = True Then Exit While
                    Application.DoEvents()
                End While
                Tmr_Rxd.Enabled = False
            Else
                While Tmr_Rxd_Flag = False
                    ' Waits for exactly the expected byte count. If the timer fires first, Read
                    ' takes whatever has arrived: a short reply then fails the CRC test below, and
                    ' an empty buffer throws a timeout that jumps to Err_pro without retrying.
                    If COM.BytesToRead = ByteNum Then Exit While
                    Application.DoEvents()
                End While
                Tmr_Rxd.Enabled = False

                COM.Read(InputBuf, 0, ByteNum)
                COM.DiscardInBuffer()
            End If

            CRCH = 255
            CRCL = 255
            ' Recomputes the CRC over everything but the last two bytes and compares it low byte
            ' first.
            For i = 0 To ByteNum - 3
                Calc_CRC(InputBuf(i))
                Application.DoEvents()
            Next
            ' From here CRCValue is reused as the base index in InData for the block named by
            ' StartAddr. For example, 0x8078 lands at word 627.
            CRCValue = 0
            If InputBuf(ByteNum - 2) = CRCL And InputBuf(ByteNum - 1) = CRCH Then
                If ComCmd.RConfig Or ComCmd.RModeConfig Then
                    ' Config reads grow InData to TALDAVEX6000_PYMAX words and keep its contents,
                    ' so each block keeps its own region. Other reads resize InData to 398 words
                    ' and start at 0.
                    ReDim Preserve InData(TALDAVEX6000_PYMAX - 1)
                    Select Case StartAddr
                        Case &H1000S
                            CRCValue = 0
                        Case &H1100S
                            CRCValue = TALDAVEX6000_PY1
                        Case &H1300S
                            CRCValue = TALDAVEX6000_PY2
                        Case &H1700S
                            CRCValue = TALDAVEX6000_PY3
                        Case &H1800S
                            CRCValue = TALDAVEX6000_PY4
                        Case &H1200S
                            CRCValue = TALDAVEX6000_PY5
                        Case &H3000S
                            CRCValue = TALDAVEX6000_PY6
                        Case &H2000S
                            CRCValue = TALDAVEX6000_PY7
                        Case &H8000
                            CRCValue = TALDAVEX6000_PYStrStart
                        Case &H9000
                            CRCValue = TALDAVEX6000_PYStrStart_US
                        Case &H8078
                            CRCValue = 627
                        Case Else
                            CRCValue = 0
                    End Select
                Else
                    ReDim Preserve InData(397)
                    CRCValue = 0
                End If
                ' Joins each big-endian byte pair into one word. Reply bytes 12 34 56 78 starting
                ' at StartBuf give InData(base+Offset)=&H1234 and the next word &H5678. Offset is
                ' counted in words, so a second chunk continues right after the first.
                For i = 0 To Buf_Num - 1 Step 2
                    InData(CRCValue + (i \ 2) + Offset) = InputBuf(i + StartBuf)
                    InData(CRCValue + (i \ 2) + Offset) = (InData(CRCValue + (i \ 2) + Offset) << 8) + InputBuf(i + StartBuf + 1)
                Next
                Ret_Value = True
            End If
            ' Up to two resends follow a failed CRC. After that the loop ends with False.
            If Ret_Value = False Then
                If Retry_Num > 1 Then
                    Retry_Num -= 1
                    GoTo loop1
                End If
                Exit Do
            End If
            ' Moves on to the next chunk only when words remain beyond this frame. Resetting
            ' ByteNum makes the next reply length be recomputed. For example, 210 words over USB
            ' go out as 93, 93 and 24.
            If Not (DataLeng > MaxLeng And FunNum <> 1 And FunNum <> 5 And FunNum <> 6) Then Exit Do
            Offset += MaxLeng
            DataLeng -= MaxLeng
            ByteNum = 0
        Loop
' Both normal loop exits and runtime errors arrive here. Com_Hold is released and ComData_Err
' records the outcome.
Err_pro:
        If Ret_Value = False Then ComData_Err = True Else ComData_Err = False
        Com_Hold = False
        Return Ret_Value
    End Function

    ''' <summary>
    ''' Fires once per wait: it sets the flag the polling loops test and stops itself.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Tick
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub


    ''' <summary>
    ''' The standard Modbus CRC-16 byte step (reflected polynomial A001) on the 16-bit value held as
    ''' CRCH:CRCL. The caller seeds both halves with 255 beforehand.
    ''' </summary>
    Sub Calc_CRC(ByVal Va As Byte)
        Dim i As Integer
        CRCL = CRCL Xor Va

        For i = 0 To 7
            If (CRCL And 1) = 1 Then
                ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor &H1
            Else
                ShiftR(CRCH, CRCL)
            End If
        Next

    End Sub


    ''' <summary>
    ''' Shifts the 16-bit pair VH:VL right by one bit, carrying the low bit of VH into the top bit
    ''' of VL.
    ''' </summary>
    Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        VL = VL \ 2
        If (VH And 1) = 1 Then VL = VL Or &H80
        VH = VH \ 2
    End Sub
    ''' <summary>
    ''' Takes the message from info_Text_C when InitValue(1) is 0 and from info_Text_E for any other
    ''' value.
    ''' </summary>
    Function Info(ByVal inftxt As ParaSet.info_Text) As String
        If InitValue(1) = 0 Then
            Return ParaSet.info_Text_C(inftxt)
        Else
            Return ParaSet.info_Text_E(inftxt)
        End If
    End Function
    ''' <summary>
    ''' Replaces the 4-bit field at bit c of a with b. With a=&amp;H1234, b=5 and c=4:
    ''' a&gt;&gt;4=&amp;H123, masked to &amp;H120, plus 5 gives &amp;H125, shifted back to
    ''' &amp;H1250, plus a Mod 16 (4) gives &amp;H1254.
    ''' </summary>
    Function ValueSet(ByVal a As UInt16, ByVal b As UInt16, ByVal c As UInt16) As UInt16
        Dim d As UInt16 = &HFS
        d = Not d
        Return ((((a >> (c And &HF)) And d) + b) << (c And &HF)) + a Mod 2 ^ c
    End Function
    ''' <summary>
    ''' The bit number is masked to 0-15. BitSet(True, 1, 3) gives 9, and BitSet(False, 9, 3) gives
    ''' 1.
    ''' </summary>
    Function BitSet(ByVal Checked As Boolean, ByVal a As UInt16, ByVal b As UInt16) As UInt16
        '设置或清除某个位
        Return IIf(Checked, a Or (1 << (b And &HF)), a And Not (1 << (b And &HF)))
    End Function

    ''' <summary>
    ''' Shows the closed-switch image when bit bit1 of Bit is set and the open-switch image
    ''' otherwise.
    ''' </summary>
    Sub DigitalDisplayN(ByRef Pbox As System.Windows.Forms.PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)

        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub

    Public Sub LedDisplay(ByRef Pbox As System.Windows.Forms.PictureBox, ByVal Bit As UInt16)
        If BitState(Bit) Then
            Pbox.Image = My.Resources.Red_Light
        Else
            Pbox.Image = My.Resources.Red_Ulight
        End If
    End Sub
    ''' <summary>
    ''' Bit D lives in word BitData(D \ 16), with the bytes swapped. Bits 0-7 map to word bits 8-15
    ''' and bits 8-15 to word bits 0-7. For example, D=20 tests bit 12 of BitData(1).
    ''' </summary>
    Public Function BitState(ByVal D As UInt16) As Boolean
        If (D Mod 16) < 8 Then
            Return IIf(((BitData(D \ 16) >> ((D Mod 16) + 8)) And 1) = 1, True, False)
        Else
            Return IIf(((BitData(D \ 16) >> ((D Mod 16) - 8)) And 1) = 1, True, False)
        End If
    End Function
   
    ''' <summary>
    ''' Color 1 is green and 2 is yellow; any other value shows red. The lit or unlit image follows
    ''' the bit.
    ''' </summary>
    Sub LedDisplayN_3c(ByRef Pbox As System.Windows.Forms.PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16, ByVal Color As UInt16)
        If BitDataN(Bit, bit1) = True Then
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
    Sub LedDisplayN_Red(ByRef Pbox As System.Windows.Forms.PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.Red_Light
        Else
            Pbox.Image = My.Resources.Red_Ulight
        End If
    End Sub
    Sub LedDisplayN_Yellow(ByRef Pbox As System.Windows.Forms.PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.Yellow_Light
        Else
            Pbox.Image = My.Resources.Yellow_Ulight
        End If
    End Sub
    Sub LedDisplayN_Green(ByRef Pbox As System.Windows.Forms.PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.Green_Light
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub
    ''' <summary>
    ''' This overload sets the Button's BackgroundImage. The PictureBox overload below sets Image
    ''' instead.
    ''' </summary>
    Sub LedDisplayN_Green_L(ByRef Pbox As System.Windows.Forms.Button, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.BackgroundImage = My.Resources.LED_Light_G
        Else
            Pbox.BackgroundImage = My.Resources.LED_Ulight_G
        End If
    End Sub

    Sub LedDisplayN_Green_L(ByRef Pbox As System.Windows.Forms.PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.LED_Light_G
        Else
            Pbox.Image = My.Resources.LED_Ulight_G
        End If
    End Sub

    ''' <summary>
    ''' Tests bit d1 (masked to 0-15) of D directly, with none of the byte swap BitState applies.
    ''' </summary>
    Public Function BitDataN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean

        Return IIf(((D >> (d1 And &HFS)) And 1) = 1, True, False)

    End Function

    ''' <summary>
    ''' Only category 1 has names, taken from GetActionName at index Num1+16. Every other category
    ''' gives a single space.
    ''' </summary>
    Public Function AlarmLogName(ByVal num As Byte, ByVal Num1 As Byte) As String
        Select Case num
            Case 1
                Return GetActionName(Num1 + 16)
            Case Else
                Return " "
        End Select
    End Function

    ''' <summary>
    ''' Only category 0 is named, with codes 0-11 in the language chosen by InitValue(1). An unknown
    ''' code, or a language value other than 0 or 1, returns an empty string. Other categories
    ''' return a single space.
    ''' </summary>
    Public Function EventLogName(ByVal num As Byte, ByVal Num1 As Byte) As String
        Dim temp As String = ""

        Select Case num
            Case 0
                If InitValue(1) = 0 Then
                    Select Case Num1
                        Case 0
                            temp = "半自动开机"
                        Case 1
                            temp = "半自动停机"
                        Case 2
                            temp = "自动开机"
                        Case 3
                            temp = "自动停机"
                        Case 4
                            temp = "发电合闸"
                        Case 5
                            temp = "发电分闸"
                        Case 6
                            temp = "重载1询问"
                        Case 7
                            temp = "重载2询问"
                        Case 8
                            temp = "重载3询问"
                        Case 9
                            temp = "非重要负载1脱扣"
                        Case 10
                            temp = "非重要负载2脱扣"
                        Case 11
                            temp = "非重要负载3脱扣"
                    End Select
                ElseIf InitValue(1) = 1 Then
                    Select Case Num1
                        Case 0
                            temp = "Semi Auto Start"
                        Case 1
                            temp = "Semi Auto Stop"
                        Case 2
                            temp = "Auto Start"
                        Case 3
                            temp = "Auto Stop"
                        Case 4
                            temp = "Gen Closed"
                        Case 5
                            temp = "Gen Opened"
                        Case 6
                            temp = "HC 1 Inquirer"
                        Case 7
                            temp = "HC 2 Inquirer"
                        Case 8
                            temp = "HC 3 Inquirer"
                        Case 9
                            temp = "Not Important 1 Trip"
                        Case 10
                            temp = "Not Important 2 Trip"
                        Case 11
                            temp = "Not Important 3 Trip"
                    End Select
                End If
                Return temp

            Case Else
                Return " "
        End Select

    End Function

    ''' <summary>
    ''' Loads the two character tables from fonts.h in the startup folder. The position of a
    ''' character in StrWord or StrWord560 is the code Get_Str_Name and Set_Str_Name use for it.
    ''' </summary>
    Public Sub ReadWords()
        Dim s1 As String
        Dim FileVal As Short
        Dim str As String = ""
        Dim j As Byte = 0

        Dim bCommentBlock As Boolean

        Try
            '打开文件，从文件中读取数据
            s1 = Application.StartupPath & "\fonts.h"
            FileVal = FreeFile()

            FileOpen(FileVal, s1, OpenMode.Input)

            StrWord = ""
            StrWord560 = ""
            Do While Not EOF(FileVal)
                My.Application.DoEvents()
                Input(FileVal, str)
                If bCommentBlock = False Then
                    '查找注释块的开始处
                    If InStr(str, "/*") > 0 Then
                        j = j + 1
                    Else
                        If j > 0 Then
                            '判断是否为注释块的结束标记
                            If InStr(str, "*/") > 0 Then
                                If j > 1 Then
                                    j = 0
                                    bCommentBlock = True
                                    Exit Do
                                End If

                            Else
                                If j = 1 Then
                                    StrWord = StrWord & Trim(str)
                                ElseIf j = 2 Then
                                    StrWord560 = StrWord560 & Trim(str)
                                End If

                            End If
                        End If
                    End If
                Else

                End If

            Loop
            FileClose(FileVal)
        Catch x As Exception
            ' A missing or unreadable file shows a critical message and leaves the tables as far
            ' as they were filled.
            MsgBox(Info(ParaSet.info_Text.字库不正确_请与厂家联系), MsgBoxStyle.Critical)

            FileClose(FileVal)
        End Try
    End Sub
    ''' <summary>
    ''' Drops the first four characters of the output table entry.
    ''' </summary>
    Public Function OutItemStr(ByVal data As UInt16) As String
        If InitValue(1) = 0 Then
            Return ParaSet.Output_C(data).Substring(4)
        Else
            Return ParaSet.Output_E(data).Substring(4)
        End If
    End Function


    ''' <summary>
    ''' Drops the first three characters of the input table entry. A bad index or a too-short entry
    ''' falls back to entry 0.
    ''' </summary>
    Public Function DInItemStr(ByVal data As UInt16) As String
        Try
            If InitValue(1) = 0 Then
                Return ParaSet.Input_C(data).Substring(3)
            Else
                Return ParaSet.Input_E(data).Substring(3)
            End If

        Catch ex As Exception
            If InitValue(1) = 0 Then
                Return ParaSet.Input_C(0).Substring(3)
            Else
                Return ParaSet.Input_E(0).Substring(3)
            End If

        End Try

    End Function

    ''' <summary>
    ''' Formats Sec*multiple seconds, leaving out zero parts below a day. 45 gives "45s", 125 gives
    ''' "2min 5s", 3605 gives "1h 5s", 3725 gives "1h 2min 5s" and 90061 gives "1d 1h 1min 1s". A
    ''' fractional multiple keeps fractions, so 5 with 0.1 gives "0.5s".
    ''' </summary>
    Public Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1) As String
        Dim Time As Decimal = multiple * Sec
        If Time < 60 Then
            DisTime = Time & "s"
        ElseIf Time < 3600 Then
            If Time Mod 60 = 0 Then
                DisTime = Int(Time) \ 60 & "min "
            Else
                DisTime = Int(Time) \ 60 & "min " & CStr(Time Mod 60) & "s"
            End If
        ElseIf Time < 86400 Then
            If Int(Time Mod 3600) \ 60 = 0 Then
                If (Time Mod 3600) Mod 60 = 0 Then
                    DisTime = Int(Time) \ 3600 & "h "
                Else
                    DisTime = Int(Time) \ 3600 & "h " & CStr((Time Mod 3600) Mod 60) & "s"
                End If
            Else
                If (Time Mod 3600) Mod 60 = 0 Then
                    DisTime = Int(Time) \ 3600 & "h " & Int(Time Mod 3600) \ 60 & "min "
                Else
                    DisTime = Int(Time) \ 3600 & "h " & Int(Time Mod 3600) \ 60 & "min " & CStr((Time Mod 3600) Mod 60) & "s"
                End If
            End If

        Else
            DisTime = Int(Time) \ 86400 & "d " & Int(Time Mod 86400) \ 3600 & "h " & Int((Time Mod 86400) Mod 3600) \ 60 & "min " & CStr((Time Mod 86400) Mod 3600 Mod 60) & "s"
        End If

    End Function

    ''' <summary>
    ''' Applies the language to the form and then to each of its MDI children. Any error is passed
    ''' back to the caller.
    ''' </summary>
    Public Sub changeLanguage(ByVal languageName As String, ByVal frm As Form)
        Try
            LanguageHelper.SetLanguage(languageName, frm)
            '改变窗体子窗体的默认语言
            Dim sonForm As Form
            For Each sonForm In frm.MdiChildren
                LanguageHelper.SetLanguage(languageName, sonForm)
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    '读取初始化文件
    Public Sub ReadInitValue()

        ' Loads settings into InitValue by position. When no file exists, defaults are used and
        ' the language comes from the UI culture: "zh" gives 0, otherwise 1.
        Dim i As Byte
        Dim FileVal As Integer
        Dim str As String = ""
        Dim s1 As String
        s1 = Application.StartupPath & "\Init.ini"
        If File.Exists(s1) = False Then
            InitValue(0) = "CALTEDEX"
            InitValue(2) = "COM1"
            InitValue(3) = "9600"
            If Mid(Thread.CurrentThread.CurrentUICulture.CompareInfo.Name, 1, 2) = "zh" Then
                InitValue(1) = "0"
            Else
                InitValue(1) = "1"
            End If
        Else
            Try

                FileVal = FreeFile()

                FileOpen(FileVal, s1, OpenMode.Input)

                ' Keys are ignored and only the text after the first "=" is kept, so the field
                ' order alone decides the slot. That order is the one SaveConfig writes: module,
                ' language, port, baud rate and three passwords.
                Do While Not EOF(FileVal)
                    Input(FileVal, str)
                    str = str.Substring(str.IndexOf("=") + 1)
                    InitValue(i) = str
                    i += 1
                Loop
                FileClose(FileVal)
                ' The three passwords also go into OperatePW so the rest of the program can use
                ' them.
                OperatePW(0, 0) = InitValue(4)
                OperatePW(0, 1) = InitValue(5)
                OperatePW(1, 0) = InitValue(6)
                ' Any numeric language value other than 0 or 1 becomes 1. A non-numeric value
                ' throws here and lands in the defaults below.
                If (InitValue(1) <> 0 And InitValue(1) <> 1) Then
                    InitValue(1) = "1"
                End If

            Catch ex As Exception
                FileClose(FileVal)
                InitValue(0) = "CALTEDEX"
                InitValue(2) = "COM1"
                InitValue(3) = "9600"
                If Mid(Thread.CurrentThread.CurrentUICulture.CompareInfo.Name, 1, 2) = "zh" Then
                    InitValue(1) = "0"
                Else
                    InitValue(1) = "1"
                End If
                ' Leaves before the empty-password defaults below, so OperatePW keeps whatever it
                ' held.
                Exit Sub

            End Try
        End If
        ' Passwords absent from the file become empty strings rather than Nothing.
        If OperatePW(0, 0) Is Nothing Then OperatePW(0, 0) = ""
        If OperatePW(0, 1) Is Nothing Then OperatePW(0, 1) = ""
        If OperatePW(1, 0) Is Nothing Then OperatePW(1, 0) = ""

    End Sub

    '写入初始化文件
    Public Sub SaveConfig()
        ' Overwrites Init.ini in the startup folder with the current settings.
        Dim ip As Byte
        Dim FileVal As Integer
        Dim s1 As String
        s1 = Application.StartupPath & "\Init.ini"

        FileVal = FreeFile()

        FileOpen(FileVal, s1, OpenMode.Output)
        ' Passwords are copied back from OperatePW first so the edited values are saved.
        InitValue(4) = OperatePW(0, 0)
        InitValue(5) = OperatePW(0, 1)
        InitValue(6) = OperatePW(1, 0)
        ' The labels follow the current language. ReadInitValue ignores everything before "=", so
        ' only their order matters.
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
        ' Writes one "label=value" line per InitStr entry, in the same order ReadInitValue reads
        ' them.
        For ip = 0 To UBound(InitStr)
            Print(FileVal, InitStr(ip) & "=" & CStr(InitValue(ip)) & vbCrLf)
        Next
        FileClose(FileVal)

    End Sub
    '读取字符名称信息:
    '参数：str_Num起始地址 Config_flag模块参数还是输入参数，StrWord_flag大小字库
    Public Function Get_Str_Name(ByVal str_Num As Integer, Optional ByVal Config_flag As Byte = 0, Optional ByVal StrWord_flag As Boolean = True) As String
        ' Decodes exactly ten words from the chosen buffer (0 InitConfig, 1 ModConfig, else
        ' IndataConfig) and trims the padding spaces from the result.
        Dim j As Byte = 0
        Dim DisLeng As UInt16 = 0
        Dim DT_16 As UInt16 = 0
        Dim DataWord As UInt16 = 0

        Dim temp As String = ""
        Do
            Select Case Config_flag
                Case 0
                    DataWord = InitConfig(str_Num + j)
                Case 1
                    DataWord = ModConfig(str_Num + j)
                Case Else
                    DataWord = IndataConfig(str_Num + j)
            End Select
            ' Swaps the bytes so the character stored in the low byte comes first. The word &H4241
            ' becomes &H4142 and decodes to "AB".
            DT_16 = ((DataWord And 255) * 256) + (DataWord >> 8)
            If DisLeng = 0 Then
                ' A first byte of 250 or more starts a two-byte table index: (first-250)*256 +
                ' second, read 1-based from StrWord or StrWord560. &HFB2B gives index 299, the
                ' 300th character.
                If DT_16 >= 64000 Then
                    DataWord = ((DT_16 >> 8) - 250) * 256 + (DT_16 And 255)
                    temp = temp + Mid(IIf(StrWord_flag, StrWord, StrWord560), DataWord + 1, 1)
                Else
                    temp = temp + Chr(DT_16 >> 8)
                    ' A lead byte in the second half spans into the next word, so DisLeng holds it
                    ' until that word arrives.
                    If (DT_16 And 255) >= 250 Then  '判断第二个比特数是不是二级汉字的第一位，如果是存下这个数值
                        DisLeng = (DT_16 And 255)
                    Else
                        temp = temp + Chr(DT_16 And 255)
                        DisLeng = 0
                    End If
                End If
            Else
                ' Completes a spanning index using DisLeng and the next word's first byte.
                DataWord = ((DisLeng - 250) * 256) + (DT_16 >> 8)
                temp = temp + Mid(IIf(StrWord_flag, StrWord, StrWord560), DataWord + 1, 1)
                If (DT_16 And 255) >= 250 Then   '判断传过来的数是不是第二个比特是否是二级汉字的第一位，如果是存下这个数值
                    DisLeng = (DT_16 And 255)
                Else
                    temp = temp + Chr(DT_16 And 255)
                    DisLeng = 0
                End If
            End If
            j += 1
        Loop While j <= 9
        Return Trim(temp)
    End Function
    '存储字符名称信息:
    '参数：str_Num起始地址 str：要存的内容 Indata_fig在那个缓冲区
    Public Sub Set_Str_Name(ByVal str_Num As Integer, ByVal str As String, Optional ByVal Indata_fig As Byte = 0)
        Dim i As UInt16
        Dim tmp As String = ""
        Dim zm1, zm1_2, zm2 As UInt16 '定义两个变量，zm1一个字节的变量转化为unicode码，zm2一个结合
        Dim j As Integer
        Dim DataValue As UInt16
        ' 511 marks "no byte pending", since any real byte is at most 255.
        zm1_2 = 511
        zm1 = 511
        zm2 = 511
        DataValue = 0
        If Len(str) > 0 Then
            str = Trim(str)
            For i = 1 To Len(str)
                tmp = Mid(str, i, 1)
                ' Each non-ASCII character is looked up case-insensitively in StrWord. A missing
                ' character becomes two spaces. A found 0-based index n becomes lead byte
                ' 250+(n>>8) followed by n And 255, so index 299 becomes 251 then 43. ASCII
                ' characters take a single byte.
                If Asc(tmp) >= 128 Or Asc(tmp) < 0 Then
                    zm1 = InStr(StrWord, tmp, CompareMethod.Text)
                    If zm1 = 0 Then
                        zm1 = 32
                        zm2 = 32
                    Else
                        zm1 = zm1 - 1
                        zm2 = zm1 And 255
                        zm1 = (zm1 >> 8) + 250
                    End If
                Else
                    zm1 = Asc(tmp)
                    zm2 = 511
                End If
                ' Bytes are packed in pairs: the pending byte zm1_2 goes in the low half and the
                ' next byte in the high half. "AB" becomes &H4241, which Get_Str_Name reads back
                ' as "AB".
                If zm1_2 = 511 Then
                    zm1_2 = zm1
                    zm1 = zm2
                    zm2 = 511
                End If
                If zm1 <> 511 Then
                    ' In the tenth word a lead byte in the high half would lose its partner, so it
                    ' is stored as a space.
                    If DataValue = 9 Then
                        If zm1 >= 250 Then zm1 = 32
                    End If

                    Select Case Indata_fig
                        Case 0
                            InitConfig(str_Num + DataValue) = (zm1 << 8) + zm1_2
                        Case 1
                            ModConfig(str_Num + DataValue) = (zm1 << 8) + zm1_2
                        Case Else
                            IndataConfig(str_Num + DataValue) = (zm1 << 8) + zm1_2
                    End Select
                    ' Characters past the tenth word are dropped.
                    If DataValue >= 9 Then Exit Sub
                    zm1_2 = zm2
                    zm1 = 511
                    zm2 = 511
                    DataValue += 1
                End If
            Next
            ' Pads the rest of the ten words with spaces, keeping any pending byte in the low half
            ' of the first padded word.
            If zm1_2 = 511 Then zm1_2 = 32
            zm1 = 32
            zm2 = 32
            For j = DataValue To 9
                Select Case Indata_fig
                    Case 0
                        InitConfig(str_Num + j) = (zm1 << 8) + zm1_2
                    Case 1
                        ModConfig(str_Num + j) = (zm1 << 8) + zm1_2
                    Case Else
                        IndataConfig(str_Num + j) = (zm1 << 8) + zm1_2
                End Select
                zm1_2 = 32
            Next
        Else
            ' An empty string stores ten words of two spaces (&H2020).
            For i = 0 To 9
                Select Case Indata_fig
                    Case 0
                        InitConfig(str_Num + i) = 32 * 256 + 32
                    Case 1
                        ModConfig(str_Num + i) = 32 * 256 + 32
                    Case Else
                        IndataConfig(str_Num + i) = 32 * 256 + 32
                End Select
            Next
        End If
    End Sub
    '判断用户设的名称中的字符是不是字库中存的字
    '参数：要判断的名称
    '返回值：判断好的字符串
    Function Str_sd(ByVal Name_Costom As String, Optional ByVal Display_Bool As Boolean = True) As String  '判断是不是我们字库中的字
        Dim i As Integer
        Dim temp As String = ""
        Dim Temp_str_wrong As String = ""
        Dim Temp_str_right As String = ""
        ' Keeps ASCII characters and any other character found in StrWord, and collects the rest.
        ' When Display_Bool is True, the rejected characters are shown in one message. Only the
        ' kept characters are returned.
        For i = 1 To Len(Name_Costom)
            temp = Mid(Name_Costom, i, 1)
            If temp = "" Then

            ElseIf Asc(temp) < 0 Or Asc(temp) > 128 Then
                If InStr(StrWord, temp, CompareMethod.Text) = 0 Then
                    Temp_str_wrong = Temp_str_wrong + temp
                Else
                    Temp_str_right = Temp_str_right + temp
                End If
            Else
                Temp_str_right = Temp_str_right + temp
            End If
        Next
        If Len(Temp_str_wrong) > 0 And Display_Bool Then
            MsgBox(" " & "<" & Temp_str_wrong & ">" & Info(ParaSet.info_Text.字符不存在_请选用其它字符), MsgBoxStyle.Information)
        End If
        Return Temp_str_right
    End Function
    ''' <summary>
    ''' The type code is reduced by one before selecting. In most branches 32767 and 32766 give the
    ''' "++++" and "####" markers, and some branches show 65535 as "x x x".
    ''' </summary>
    Function Get_Sensor_DisData(ByVal Config_Sensor_Num As UInt16, ByVal Data_Num As UInt16) As String
        Select Case Config_Sensor_Num - 1
            Case 1 '温度
                If Data_Num = 32767 Then
                    Return "++++" & "°C" & "," & "++++" & "°F"
                ElseIf Data_Num = 32766 Then
                    Return "####" & "°C" & "," & "####" & "°F"
                Else
                    ' The raw value is signed, so 65516 shows as -20°C. Fahrenheit is C*1.8+32: 25
                    ' gives "25°C,77°F".
                    Return CStr(Cint16(Data_Num)) & "°C" & "," & Format(Cint16(Data_Num) * 1.8 + 32.0, "###") & "°F"
                End If

            Case 0 '压力
                If Data_Num = 32767 Then
                    Return "++++kPa," & "++++Bar," & "++++Psi"
                ElseIf Data_Num = 32766 Then
                    Return "####kPa," & "####Bar," & "####Psi"
                Else
                    ' The raw value is kPa. Bar is kPa/100 and psi is kPa*0.145, so 200 gives
                    ' "200kPa,2.00Bar,29.00Psi".
                    Return Data_Num & "kPa" & "," & Format(Data_Num / 100.0, "0.00") _
                        & "Bar," & Format(Data_Num * 0.145, "0.00") & "Psi"
                End If

            Case 2 '液位
                If Data_Num = 32767 Then
                    Return "++++%"
                ElseIf Data_Num = 32766 Then
                    Return "####%"
                Else
                    Return Data_Num & "%"
                End If

            Case 4 '电流
                If Data_Num = 32767 Then
                    Return "+ + +"
                ElseIf Data_Num = 65535 Then
                    Return "x x x"
                Else
                    Return Data_Num
                End If

            Case 5 '转速
                If Data_Num = 32767 Then
                    Return "+ + +"
                ElseIf Data_Num = 65535 Then
                    Return "x x x"
                ElseIf Data_Num = 32766 Then
                    Return "####"
                Else
                    ' Scaled by one decimal: 1234 shows as 123.4.
                    Return Format(Data_Num / 10.0, "#0.0")
                End If

            Case 7 '功率
                If Data_Num = 32767 Then
                    Return "+ + +"
                ElseIf Data_Num = 65535 Then
                    Return "x x x"
                ElseIf Data_Num = 32766 Then
                    Return "####"
                Else
                    ' Scaled by two decimals: 1234 shows as 12.34.
                    Return Format(Data_Num / 100.0, "#0.00")
                End If
            Case 6 '电
                If Data_Num = 32767 Then
                    Return "+ + +"
                ElseIf Data_Num = 65535 Then
                    Return "x x x"

                Else
                    Return Format(Data_Num / 100.0, "#0.00")
                End If
            Case Else
                Return ""


        End Select

    End Function

    '数据的显示
    Public Sub Data_dis(ByRef Lab As System.Windows.Forms.Label, ByVal Var As UInt16, ByVal Uint As String, ByVal dot As Byte)

        ' 32767 and 32766 show as markers. Otherwise dot picks 0, 1 or (any other value) 2
        ' decimals, so 1234 with dot 1 gives "123.4" plus the unit.
        If Var = 32767 Then
            Lab.Text = "++++" & Uint
        ElseIf Var = 32766 Then
            Lab.Text = "####" & Uint
        Else
            If dot = 0 Then
                Lab.Text = Format(Var, "#0") & Uint
            ElseIf dot = 1 Then
                Lab.Text = Format(Var / 10.0, "#0.0") & Uint
            Else
                Lab.Text = Format(Var / 100.0, "#0.00") & Uint
            End If
        End If

    End Sub

    ''' <summary>
    ''' The custom name is used only when the configured function is 1, a custom string exists and
    ''' Dis_str is True. Otherwise the table entry for the configured function is returned.
    ''' </summary>
    Function Get_Input_String(ByVal Config_I0_Num As UInt16, ByVal Data_Num As UInt16, Optional ByVal Dis_str As Boolean = True) As String
        If ModConfig(Config_I0_Num) = 1 And Len(Config_string_define(Data_Num)) <> 0 And Dis_str = True Then
            Return Config_string_define(Data_Num)
        Else
            If InitValue(1) = 0 Then
                Return ParaSet.Input_C(ModConfig(Config_I0_Num))
            Else
                Return ParaSet.Input_E(ModConfig(Config_I0_Num))
            End If
        End If
    End Function
    ''' <summary>
    ''' Returns the output table entry for the function configured in ModConfig, in the language
    ''' chosen by InitValue(1).
    ''' </summary>
    Function Get_Output_String(ByVal Config_I0_Num As UInt16, ByVal Data_Num As UInt16, Optional ByVal Dis_str As Boolean = True) As String
        If InitValue(1) = 0 Then
            Return ParaSet.Output_C(ModConfig(Config_I0_Num))
        Else
            Return ParaSet.Output_E(ModConfig(Config_I0_Num))
        End If
    End Function

    ''' <summary>
    ''' Uses the custom display string when its first character code is non-zero and Dis_str is
    ''' True. An empty or missing entry makes Asc or the index throw, and the catch falls back to
    ''' the numbered default name.
    ''' </summary>
    Function Get_Sensor_String(ByVal Config_Sensor_Num As UInt16, ByVal Data_Num As UInt16, Optional ByVal Dis_str As Boolean = True) As String
        Dim TempString As String
        Try
            TempString = Config_string_define_dis(Data_Num)
            If Asc(TempString) <> 0 And Dis_str = True Then

            Else
                If InitValue(1) = 0 Then
                    TempString = "传感器" & CStr(Config_Sensor_Num)
                Else
                    TempString = "Sensor " & CStr(Config_Sensor_Num)
                End If
            End If
        Catch ex As Exception
            If InitValue(1) = 0 Then
                TempString = "传感器" & CStr(Config_Sensor_Num)
            Else
                TempString = "Sensor " & CStr(Config_Sensor_Num)
            End If
        End Try
        Return TempString
    End Function


End Module
End Namespace
