' Shows live readings for an RPU560 device, refreshing them from shared data arrays on every tick
' of a timer. The timer is switched on when the form loads and off when it closes. Each tick shows
' "- - -" placeholders and fixed images while either error flag is set. Otherwise it formats
' voltages, speed, power source, bit states, model, versions and date into the controls.
' InitValue(1) picks Chinese (0) or English text.
Namespace CALTEDEX
Public Class Frm_RPU560_Data
    ''' <summary>
    ''' 实时数据刷新定时器
    ''' </summary>
    Private Sub TmrDisplay_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick

        ' Both flags are tested, so any error hides all readings rather than leaving old values on
        ' screen.
        If ComData_Err Or Com_Err Then
            Label12.Text = "- - -"
            Label70.Text = "- - -"
            Label2.Text = "- - -"
            Label4.Text = "- - -"

            PictureBox1.Image = My.Resources.开关_断
            PictureBox2.Image = My.Resources.开关_断
            PictureBox3.Image = My.Resources.开关_断
            PictureBox4.Image = My.Resources.开关_断
            PictureBox5.Image = My.Resources.开关_断

            PictureBox6.Image = My.Resources.急停_合


            PictureBox14.Image = My.Resources.LED_Ulight_G
            PictureBox15.Image = My.Resources.LED_Ulight_G
            PictureBox16.Image = My.Resources.LED_Ulight_G
            PictureBox17.Image = My.Resources.LED_Ulight_G
            PictureBox18.Image = My.Resources.LED_Ulight_G
            Label13.Text = "- - -"
            Label15.Text = "- - -"
            Label14.Text = "- - -"
            Label16.Text = "- - -"

        Else

            ' 32767 and 32766 are special codes shown as "++++" or "####". Any other value is in
            ' tenths of a volt, so 2305 shows as "230.5V".
            If RealTimeData(71) = 32767 Then
                Label12.Text = "++++V"
            ElseIf RealTimeData(71) = 32766 Then
                Label12.Text = "####V"
            Else
                Label12.Text = Format(RealTimeData(71) / 10, "###0.0") & "V"
            End If

            If RealTimeData(72) = 32767 Then
                Label70.Text = "++++V"
            ElseIf RealTimeData(72) = 32766 Then
                Label70.Text = "####V"
            Else
                Label70.Text = Format(RealTimeData(72) / 10, "###0.0") & "V"

            End If

            If RealTimeData(73) = 32767 Then
                Label2.Text = "++++r/min"
            ElseIf RealTimeData(73) = 32766 Then
                Label2.Text = "####r/min"
            Else
                ' The speed is shown unscaled as a whole number.
                Label2.Text = Format(RealTimeData(73), "###0") & "r/min"

            End If

            ' Mask &H20 tests bit 5 of RealTimeData(75): clear means standby supply, set means
            ' main supply. Config_string_define(16) is rewritten here because Label53 reads it
            ' below.
            If InitValue(1) = 0 Then
                If (RealTimeData(75) And &H20) = 0 Then
                    Label4.Text = "备用电源供电"
                Else
                    Label4.Text = "主用电源供电"
                End If

                Config_string_define(16) = "越控模式输入"
            Else
                If (RealTimeData(75) And &H20) = 0 Then
                    Label4.Text = "Standby Battery Power"
                Else
                    Label4.Text = "Main Battery Power"
                End If

                Config_string_define(16) = "Over Control"
            End If


            Label56.Text = Config_string_define(12)
            ' Positions 1 to 5 of BitData(12) drive the five switch pictures. Position 0 drives
            ' the emergency-stop picture, and positions 8 to 12 drive the LEDs.
            DigitalDisplayN(PictureBox1, BitData(12), 1)
            Label66.Text = Config_string_define(13)
            DigitalDisplayN(PictureBox2, BitData(12), 2)
            Label55.Text = Config_string_define(14)
            DigitalDisplayN(PictureBox3, BitData(12), 3)
            Label54.Text = Config_string_define(15)
            DigitalDisplayN(PictureBox4, BitData(12), 4)
            Label53.Text = Config_string_define(16)
            DigitalDisplayN(PictureBox5, BitData(12), 5)

            If BitDataN(BitData(12), 0) = True Then
                PictureBox6.Image = My.Resources.急停_合
            Else
                PictureBox6.Image = My.Resources.急停_断
            End If

            LedDisplayN_Green_L(PictureBox14, BitData(12), 8)
            LedDisplayN_Green_L(PictureBox15, BitData(12), 9)

            LedDisplayN_Green_L(PictureBox16, BitData(12), 10)

            LedDisplayN_Green_L(PictureBox17, BitData(12), 11)
            LedDisplayN_Green_L(PictureBox18, BitData(12), 12)

            ' Only the code 560 counts as a recognised model. Any other value shows a "checking"
            ' message.
            If RealTimeData(76) = 560 Then
                Label13.Text = "RPU560"
            Else
                Label13.Text = IIf(InitValue(1) = 0, "型号检测中", "Type is checking ")
            End If
            ' Version numbers are kept in tenths, so 12 shows as "V 1.2".
            Label14.Text = "V " + Format(RealTimeData(77) / 10, "0.0")
            Label15.Text = "V " + Format(RealTimeData(78) / 10, "0.0")
            ' Year, month and day are each padded to two digits, and "20" is put before the year.
            Label16.Text = "20" + Format(RealTimeData(79), "00") + "-" + _
                Format(RealTimeData(80), "00") + "-" + Format(RealTimeData(81), "00")

            ' A nonzero ModConfig(407) shows these three groups. GroupBox12 is hidden on every
            ' tick.
            GroupBox1.Visible = (ModConfig(407) <> 0)
            GroupBox17.Visible = (ModConfig(407) <> 0)
            GroupBox12.Visible = False
            GroupBox16.Visible = (ModConfig(407) <> 0)


        End If
    End Sub

    Private Sub Frm_RPU560_Data_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stopping the timer prevents further ticks from writing to a form that is closing.
        TmrDisplay.Enabled = False
    End Sub

    Private Sub Frm_RPU560_Data_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Refreshing begins only after the form has loaded.
        TmrDisplay.Enabled = True
    End Sub
End Class
End Namespace
