' Edits the engine settings held in the shared IndataConfig array. The settings start at slot
' Start_Add, and Load sets the captions before it fills the controls. ReadValue copies array slots
' into the controls, and WriteValue copies them back to the same offsets. When the form's Enabled
' state changes, ReadWriteFlag 1 triggers a read and 2 a write, after which the flag is cleared.
' The start-success mode is stored as sucessIndex and shown on CheckBox9 and CheckBox10, and
' closing forces at least one of them checked before writing.
Namespace CALTEDEX
Public Class Frm_Engine
    Dim sucessIndex As Integer
    ''' <summary>
    ''' Base slot for this form; offsets 0–5, 33 and 38–42 are used, and ReadValue and WriteValue
    ''' must pair each control with the same offset.
    ''' </summary>
    Dim Start_Add As Integer = TALDAVEX6000_PY1

    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = 1 Then '读取数据
            ReadValue()
        ElseIf ReadWriteFlag = 2 Then  '写入数据
            WriteValue()
        End If

        ' Clearing the flag means each read or write request is served by one EnabledChanged event
        ' only.
        ReadWriteFlag = 0
    End Sub

    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Checking CheckBox9 here fires its CheckedChanged handler, so sucessIndex becomes 0
        ' before WriteValue stores it.
        If CheckBox10.Checked = False And CheckBox9.Checked = False Then CheckBox9.Checked = True
        WriteValue()
    End Sub

    Private Sub Frm_Engine_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '初始化界面中控件的值
        Panel6.Enabled = CheckBox3.Checked
        ComboBox1.Left = NumericUpDown1.Left

        ComboBox2.Items.AddRange(SPN_C)
        ' InitValue(1) of 0 selects the Chinese captions, and any other value selects English.
        If InitValue(1) = 0 Then
            CheckBox3.Text = "J1939使能"
            ComboBox1.Items.AddRange(EngineType_C)
            Label1.Text = "发动机类型"
            Label15.Text = "SPN警报版本"
            CheckBox2.Text = "ECU停机使能"
            CheckBox1.Text = "转速断线设置"
        Else
            CheckBox3.Text = "J1939 Enable"
            Label1.Text = "Engine Type"
            Label15.Text = "SPN Version"
            ComboBox1.Items.AddRange(EngineType_E)
            MyControl1.CName = "Rated Speed"
            MyControl2.CName = "Speed"
            MyControl3.CName = "Oil Pressure"
            MyControl4.CName = "Rated Idle Set"
            CheckBox2.Text = "ECU Shutdown Enable"
            CheckBox1.Text = "Speed Broken Line"
        End If

        GroupBox2.Visible = True


        ' The combo items must already be added, or setting SelectedIndex in ReadValue throws and
        ' the error box is shown.
        ReadValue()
    End Sub

#Region " 启动成功标志 "
    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        MyControl2.Enabled = CheckBox9.Checked
        WriteStartSucess()
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        MyControl3.Enabled = CheckBox10.Checked
        WriteStartSucess()
    End Sub

    Private Sub ReadValue()
        Try

            CheckBox1.Checked = (IndataConfig(Start_Add + 38) <> 0)
            CheckBox2.Checked = (IndataConfig(Start_Add + 42) <> 0)
            CheckBox3.Checked = (IndataConfig(Start_Add + 39) <> 0)
            ComboBox1.SelectedIndex = IndataConfig(Start_Add + 40)
            ' The slot is 1-based, so a stored 1 selects the first SPN item; WriteValue adds the 1
            ' back.
            ComboBox2.SelectedIndex = IndataConfig(Start_Add + 41) - 1

            NumericUpDown1.Value = IndataConfig(Start_Add + 0)
            MyControl1.CTrackValue = IndataConfig(Start_Add + 1)

            ' Slot 1 feeds both the rated speed control and MyControl2's initial value.
            MyControl2.CTrackValue_init = IndataConfig(Start_Add + 1)

            NumericUpDown2.Value = IndataConfig(Start_Add + 2)
            MyControl2.CTrackValue = IndataConfig(Start_Add + 4)
            MyControl3.CTrackValue = IndataConfig(Start_Add + 5)

            sucessIndex = IndataConfig(Start_Add + 3)
            ' Each checkbox change raises WriteStartSucess, so sucessIndex may pass through other
            ' values before settling on the read mode.
            ReadStartSucess()

            MyControl4.CTrackValue = IndataConfig(Start_Add + 33)
        Catch ex As Exception
            ' An exception skips the remaining assignments, and those controls keep their earlier
            ' values.
            MsgBox(Text + "   " + Common.Info(info_Text.读取配置数据错误))
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            IndataConfig(Start_Add + 38) = IIf(CheckBox1.Checked, 1, 0)
            IndataConfig(Start_Add + 39) = IIf(CheckBox3.Checked, 1, 0)
            IndataConfig(Start_Add + 42) = IIf(CheckBox2.Checked, 1, 0)
            IndataConfig(Start_Add + 40) = ComboBox1.SelectedIndex
            ' With nothing selected, SelectedIndex is -1 and 0 is stored.
            IndataConfig(Start_Add + 41) = ComboBox2.SelectedIndex + 1

            IndataConfig(Start_Add + 0) = NumericUpDown1.Value
            IndataConfig(Start_Add + 1) = MyControl1.CTrackValue
            IndataConfig(Start_Add + 4) = MyControl2.CTrackValue
            IndataConfig(Start_Add + 5) = MyControl3.CTrackValue

            IndataConfig(Start_Add + 2) = NumericUpDown2.Value

            IndataConfig(Start_Add + 3) = sucessIndex

            IndataConfig(Start_Add + 33) = MyControl4.CTrackValue
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub ReadStartSucess()
        ' A slot value outside 0–2, for example 7, selects idle only and resets sucessIndex to 0;
        ' the array changes only on the next WriteValue.
        Select Case sucessIndex
            Case 0 ''''达到怠速
                CheckBox9.Checked = True
                CheckBox10.Checked = False
            Case 1 ''''电池电压
                CheckBox10.Checked = True
                CheckBox9.Checked = False
            Case 2 '''''达到怠速且电池电压
                CheckBox10.Checked = True
                CheckBox9.Checked = True
            Case Else
                CheckBox9.Checked = True
                CheckBox10.Checked = False
                sucessIndex = 0

        End Select
    End Sub

    Private Sub WriteStartSucess()
        ' CheckBox9 alone gives 0, CheckBox10 alone gives 1, and both give 2; when neither is
        ' checked, the mode falls back to 0.
        If CheckBox9.Checked And CheckBox10.Checked = False Then '''''达到怠速
            sucessIndex = 0
        ElseIf CheckBox10.Checked And CheckBox9.Checked = False Then '''电池电压
            sucessIndex = 1
        ElseIf CheckBox10.Checked And CheckBox9.Checked Then '''''达到怠速且电池电压
            sucessIndex = 2
        Else
            sucessIndex = 0
        End If
    End Sub

#End Region

    Private Sub GroupBox11_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox11.MouseLeave
        ' The handler restores CheckBox9 when the pointer leaves the group box with both options
        ' cleared.
        If CheckBox10.Checked = False And CheckBox9.Checked = False Then CheckBox9.Checked = True
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        ' Panel6's controls are usable only while CheckBox3 is checked.
        Panel6.Enabled = CheckBox3.Checked
    End Sub
End Class
End Namespace
