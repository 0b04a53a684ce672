' Job 7: the sensor page hands its curve to Frm_curve, which edits it on the chart stand-in.
Public Class CurveTests

    ''' <summary>
    ''' Reads eight consecutive number boxes, searching nested controls. Starting from 1 they hold
    ''' the points' X values, and starting from 17 their Y values.
    ''' </summary>
    Private Shared Function Boxes(ByVal curve As Frm_curve, ByVal first As Integer) As Decimal()
        Dim v(7) As Decimal
        For i As Integer = 0 To 7
            v(i) = CType(curve.Controls.Find("NumericUpDown" & (first + i), True)(0), NumericUpDown).Value
        Next
        Return v
    End Function

    ' Opens the editor from the sensor page for the given sensor kind (1 pressure, 2 temperature)
    ' and curve entry.
    Private Shared Function Edit(ByVal entry As Integer, Optional ByVal kind As Integer = 1) As Frm_curve
        ' Picking kind and entry on the sensor page and clicking Edit Curve passes them to the
        ' editor through the shared variables that Button1 sets.
        Rig.Main()
        Dim sensor = My.Forms.Frm_Sensor1
        sensor.Show()
        sensor.ComboBox2.SelectedIndex = kind
        sensor.ComboBox1.SelectedIndex = entry
        sensor.Button1.PerformClick()
        Return My.Forms.Frm_curve
    End Function

    <Fact>
    Public Sub DefaultCurveConvertsUnitsAndOkStoresPerUnit()
        Using r As New Rig("")
            Dim curve = Edit(0)
            Assert.True(curve.Visible)
            ' The main form stays disabled while the editor is open and is enabled again after OK.
            Assert.False(My.Forms.FrmMain.Enabled)
            Assert.Equal(New Decimal() {15, 30, 50, 86, 100, 132, 168, 200}, Boxes(curve, 1))
            Assert.Equal(New Decimal() {0, 100, 200, 400, 500, 700, 1000, 1000}, Boxes(curve, 17))
            ' Button3 steps the unit through kPa, Bar and Psi. In Bar the Y values are divided by
            ' 100, so 400 kPa shows as 4.
            curve.Button3.PerformClick()
            Assert.Equal("Bar", curve.AxTChart1.Tools(1).asAnnotation.Text)
            Assert.Equal(New Decimal() {0, 1, 2, 4, 5, 7, 10, 10}, Boxes(curve, 17))
            ' OK stores the curve in kPa whatever unit is shown: X from 59 + 19 and Y from 59 +
            ' 27, where 59 is the offset the &H1300 block gets in a config read. The sensor page
            ' then moves to entry 2.
            curve.Button1.PerformClick()
            Assert.Equal(400, CInt(IndataConfig(59 + 27 + 3)))
            Assert.Equal(86, CInt(IndataConfig(59 + 19 + 3)))
            Assert.Equal(2, My.Forms.Frm_Sensor1.ComboBox1.SelectedIndex)
            Assert.True(My.Forms.FrmMain.Enabled)
            ' Psi goes back as kPa: 14.5 Psi is 100 kPa.
            curve = Edit(0)
            curve.Button3.PerformClick()
            curve.Button3.PerformClick()
            Assert.Equal("Psi", curve.AxTChart1.Tools(1).asAnnotation.Text)
            curve.Button1.PerformClick()
            Assert.Equal(New UInt16() {100, 400}, New UInt16() {IndataConfig(59 + 27 + 1), IndataConfig(59 + 27 + 3)})
            ' A temperature curve shown in °F goes back as °C: 68 °F is 20 °C.
            curve = Edit(0, 2)
            curve.Button3.PerformClick()
            Assert.Equal(ChrW(176) & "F", curve.AxTChart1.Tools(1).asAnnotation.Text)
            Assert.Equal(CDec(68), Boxes(curve, 17)(1))
            curve.Button1.PerformClick()
            Assert.Equal(New UInt16() {0, 20, 140}, New UInt16() {IndataConfig(59 + 27), IndataConfig(59 + 27 + 1), IndataConfig(59 + 27 + 7)})
        End Using
    End Sub

    <Fact>
    Public Sub SavedCurveDragsAPointAndCancelStoresNothing()
        Using r As New Rig("")
            Rig.Main()
            ' The saved-curve entry loads these values instead of the default points.
            Dim x() As UInt16 = {10, 20, 30, 40, 50, 60, 70, 80}
            Dim y() As UInt16 = {0, 100, 200, 300, 400, 500, 600, 700}
            x.CopyTo(IndataConfig, 59 + 19)
            y.CopyTo(IndataConfig, 59 + 27)
            Dim curve = Edit(2)
            Assert.Equal(New Decimal() {10, 20, 30, 40, 50, 60, 70, 80}, Boxes(curve, 1))
            Dim s = curve.AxTChart1.Series(0)
            ' Turns point 3's chart values into pixels by inverting the linear pixel-to-value
            ' mapping: the distance from the value at pixel 0, divided by the value per pixel.
            Dim px As Integer = Math.Round((40 - s.XScreenToValue(0)) / (s.XScreenToValue(1) - s.XScreenToValue(0)))
            Dim py As Integer = Math.Round((300 - s.YScreenToValue(0)) / (s.YScreenToValue(1) - s.YScreenToValue(0)))
            Mouse(curve.AxTChart1, "OnMouseDown", px, py)
            ' Up by 40 pixels and right past the next point: X stays in order.
            Mouse(curve.AxTChart1, "OnMouseMove", px + 200, py - 40)
            Mouse(curve.AxTChart1, "OnMouseUp", px + 200, py - 40)
            ' X is held at 50, the next point's X, instead of following the mouse past it.
            Assert.Equal(CDec(50), Boxes(curve, 1)(3))
            ' Y rose above 300 but not past the value under the release pixel.
            Assert.InRange(CDbl(Boxes(curve, 17)(3)), 301, s.YScreenToValue(py - 40) + 1)
            ' Cancel leaves IndataConfig and the sensor page's selection unchanged.
            curve.Button2.PerformClick()
            Assert.Equal(300, CInt(IndataConfig(59 + 27 + 3)))
            Assert.Equal(2, My.Forms.Frm_Sensor1.ComboBox1.SelectedIndex)
        End Using
    End Sub

    Private Shared Sub Mouse(ByVal chart As Control, ByVal what As String, ByVal x As Integer, ByVal y As Integer)
        ' Calls the protected OnMouseDown, OnMouseMove or OnMouseUp by reflection, with a
        ' left-button event at the given pixel.
        GetType(Control).GetMethod(what, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(chart, New Object() {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub
End Class
