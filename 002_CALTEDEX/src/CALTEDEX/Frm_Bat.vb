' A settings form that copies a block of slots, at offsets 22 to 32 from a base index, between the
' shared IndataConfig array and its slider controls and check box. Loading sets the labels and
' then reads the slots, and closing writes them back. An Enabled change reads or writes depending
' on the shared ReadWriteFlag. MyControl1's value divided by ten becomes the initial value of four
' other controls, both on read and whenever it changes.
Namespace CALTEDEX
Public Class Frm_Bat

    ''' <summary>
    ''' Base index into IndataConfig; every slot on this form is this value plus an offset from 22
    ''' to 32.
    ''' </summary>
    Private Start_Add As Integer = TALDAVEX6000_PY1

    Private Sub Frm_Bat_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Flag value 1 reloads the controls and 2 stores them; any other value does nothing.
        If (ReadWriteFlag = 1) Then
            ReadValue()
        ElseIf (ReadWriteFlag = 2) Then
            WriteValue()
        End If

        ' Clearing the flag makes each request act on only one Enabled change.
        ReadWriteFlag = 0
    End Sub
    Private Sub Frm_Bat_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Bat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Language_Translate()
        ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            ' MyControl1 is read first so the derived initial values come from the stored value;
            ' for example, a stored 240 gives 24.
            MyControl1.CTrackValue = IndataConfig(Start_Add + 23)
            MyControl2.CTrackValue_init = MyControl1.CTrackValue / 10
            MyControl5.CTrackValue_init = MyControl1.CTrackValue / 10
            MyControl4.CTrackValue_init = MyControl1.CTrackValue / 10
            MyControl7.CTrackValue_init = MyControl1.CTrackValue / 10
            MyControl2.CTrackValue = IndataConfig(Start_Add + 24)
            MyControl5.CTrackValue = IndataConfig(Start_Add + 25)
            MyControl3.CTrackValue = IndataConfig(Start_Add + 22)
            MyControl4.CTrackValue = IndataConfig(Start_Add + 26)
            MyControl7.CTrackValue = IndataConfig(Start_Add + 27)

            MyControl8.CTrackValue = IndataConfig(Start_Add + 29)
            MyControl6.CTrackValue = IndataConfig(Start_Add + 28)

            ' A nonzero stored number ticks the box, and WriteValue stores it back as 1 or 0.
            CheckBox2.Checked = IndataConfig(Start_Add + 30)

            MyControl10.CTrackValue = IndataConfig(Start_Add + 31)
            MyControl9.CTrackValue = IndataConfig(Start_Add + 32)

        Catch ex As Exception
            ' A read failure shows the form title with a translated message, while a write failure
            ' shows the exception text.
            MsgBox(Me.Text + "   " + Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub
    ''' <summary>
    ''' Public, and uses the same offsets and controls as ReadValue, so both must change together.
    ''' </summary>
    Public Sub WriteValue()
        Try
            IndataConfig(Start_Add + 23) = MyControl1.CTrackValue
            IndataConfig(Start_Add + 24) = MyControl2.CTrackValue
            IndataConfig(Start_Add + 25) = MyControl5.CTrackValue
            IndataConfig(Start_Add + 22) = MyControl3.CTrackValue
            IndataConfig(Start_Add + 26) = MyControl4.CTrackValue
            IndataConfig(Start_Add + 27) = MyControl7.CTrackValue

            IndataConfig(Start_Add + 29) = MyControl8.CTrackValue
            IndataConfig(Start_Add + 28) = MyControl6.CTrackValue

            IndataConfig(Start_Add + 30) = IIf(CheckBox2.Checked, 1, 0)

            IndataConfig(Start_Add + 31) = MyControl10.CTrackValue
            IndataConfig(Start_Add + 32) = MyControl9.CTrackValue

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub Language_Translate()
        ' When InitValue(1) is 1, the labels are replaced with English text; otherwise the labels
        ' already on the controls stay.
        If InitValue(1) = 1 Then
            MyControl1.CName = "Bat Rated Volt"
            MyControl3.CName = "Charge Alt Fail"
            MyControl2.CName = "Power Over Volt"
            MyControl5.CName = "Power Under Volt"
            MyControl6.CName = "Heating Uplimit"
            MyControl8.CName = "Heat Down Limit"
            MyControl10.CName = "Cyc Gap Time"
            MyControl9.CName = "Lubri. Time"
        Else

        End If
    End Sub

    ''' <summary>
    ''' Keeps the four dependent initial values in step while MyControl1 is adjusted.
    ''' </summary>
    Private Sub MyControl1_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyControl1.myTrackBar1_ValueChange
        MyControl2.CTrackValue_init = MyControl1.CTrackValue / 10
        MyControl5.CTrackValue_init = MyControl1.CTrackValue / 10
        MyControl4.CTrackValue_init = MyControl1.CTrackValue / 10
        MyControl7.CTrackValue_init = MyControl1.CTrackValue / 10
    End Sub


    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Panel3's controls can be edited only while the box is ticked.
        Panel3.Enabled = CheckBox2.Checked
    End Sub
End Class
End Namespace
