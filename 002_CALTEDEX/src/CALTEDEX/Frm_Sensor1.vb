Namespace CALTEDEX
Public Class Frm_Sensor1

    Private Sub Frm_Sensor1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '曲线列表：1 为 4-20mA 曲线，2 为保存的曲线，5 为电压曲线，10 为保存的电压曲线
        If InitValue(1) = 0 Then
            Text = "传感器1"
            Label1.Text = "传感器类型"
            Label2.Text = "曲线"
            Label3.Text = "4-20mA 满量程"
            Button1.Text = "编辑曲线"
            ' Item positions, not texts, carry the meaning, so both languages list the same
            ' entries in the same order.
            ComboBox2.Items.AddRange(New String() {"未使用", "压力", "温度", "液位"})
            ComboBox1.Items.AddRange(New String() {"曲线0", "4-20mA", "自定义曲线", "曲线3", "曲线4", "电压曲线", "曲线6", "曲线7", "曲线8", "曲线9", "自定义电压曲线", "曲线11", "曲线12", "曲线13", "曲线14", "曲线15"})
        Else
            Text = "Sensor 1"
            Label1.Text = "Sensor Type"
            Label2.Text = "Curve"
            Label3.Text = "4-20mA Full Scale"
            Button1.Text = "Edit Curve"
            ComboBox2.Items.AddRange(New String() {"Not Used", "Pressure", "Temperature", "Level"})
            ComboBox1.Items.AddRange(New String() {"Curve 0", "4-20mA", "Custom Curve", "Curve 3", "Curve 4", "Voltage Curve", "Curve 6", "Curve 7", "Curve 8", "Curve 9", "Custom Voltage Curve", "Curve 11", "Curve 12", "Curve 13", "Curve 14", "Curve 15"})
        End If
        ' The page starts on the second type (pressure) and the first curve entry.
        ComboBox2.SelectedIndex = 1
        ComboBox1.SelectedIndex = 0
        ' Label4 mirrors TrackBar9 here and on every later change.
        Label4.Text = TrackBar9.Value
    End Sub

    Private Sub TrackBar9_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar9.ValueChanged
        Label4.Text = TrackBar9.Value
    End Sub

    ''' <summary>
    ''' Hands the editor its inputs through shared variables, all set before Frm_curve.Show: which
    ''' sensor page called, the curve list itself so the editor can change its selection, the chosen
    ''' sensor type index, and a caption such as "Sensor 1 - 4-20mA".
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Sensor_Frm_Num = 1
        Curve_CommBox = ComboBox1
        Curve_Type = ComboBox2.SelectedIndex
        Curve_Caption = Text & " - " & ComboBox1.Text
        Frm_curve.Show()
    End Sub
End Class
End Namespace
