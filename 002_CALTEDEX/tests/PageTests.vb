' Jobs 5 and 6: the battery and engine pages load and save their part of IndataConfig.
Public Class PageTests

    ''' <summary>
    ''' Looks up a child of the composite control by its name in Controls and converts it to T, so a
    ''' test can reach the NumericUpDown named myNum inside MyControl1.
    ''' </summary>
    Private Shared Function Inner(Of T As Control)(ByVal ctl As MyControl, ByVal name As String) As T
        Return ctl.Controls(name)
    End Function

    <Fact>
    Public Sub BatteryPageLoadsFollowsRatedVoltageAndSaves()
        Using r As New Rig()
            ' IndataConfig must be sized before the CopyTo below, which writes words 36 to 46.
            Rig.Buffers()
            Dim values() As UInt16 = {80, 240, 120, 85, 110, 90, 60, 40, 1, 60, 30}
            values.CopyTo(IndataConfig, 36)
            Dim page As New Frm_Bat()
            page.Show()
            ' The expected list follows words 36 to 46 in control order but leaves out word 44
            ' (value 1), which is saved from CheckBox2 further down rather than shown on a slider.
            Assert.Equal(New Long() {80, 240, 120, 85, 110, 90, 60, 40, 60, 30},
                         New Long() {page.MyControl3.CTrackValue, page.MyControl1.CTrackValue, page.MyControl2.CTrackValue, page.MyControl5.CTrackValue,
                                     page.MyControl4.CTrackValue, page.MyControl7.CTrackValue, page.MyControl6.CTrackValue, page.MyControl8.CTrackValue,
                                     page.MyControl10.CTrackValue, page.MyControl9.CTrackValue})
            ' Word 37 holds the rated voltage in tenths, so the loaded 240 gives a base of 24.0,
            ' and the save below writes 12.0 V back as 120.
            Assert.Equal(24.0, page.MyControl2.CTrackValue_init)
            ' The user sets the rated voltage to 12.0 V: the percentage bases follow.
            Inner(Of NumericUpDown)(page.MyControl1, "myNum").Value = 12D
            ' These four controls show words 38 to 41 (loaded as 120, 85, 110 and 90).
            Assert.Equal(New Double() {12, 12, 12, 12}, New Double() {page.MyControl2.CTrackValue_init, page.MyControl5.CTrackValue_init, page.MyControl4.CTrackValue_init, page.MyControl7.CTrackValue_init})
            ' Clearing CheckBox2 both disables Panel3 and is saved as 0 in word 44.
            page.CheckBox2.Checked = False
            Assert.False(page.Panel3.Enabled)
            ' ReadWriteFlag 2 saves on the next Enabled change, and closing saves too.
            ReadWriteFlag = 2
            ' The Enabled change writes the words and then sets ReadWriteFlag back to 0, so the
            ' re-enable that follows finds it 0.
            page.Enabled = False
            Assert.Equal(New UInt16() {120, 0}, New UInt16() {IndataConfig(37), IndataConfig(44)})
            Assert.Equal(0, CInt(ReadWriteFlag))
            page.Enabled = True
            ' MyControl6 shows word 42 (loaded as 60), and Close writes the new 70 there even
            ' though ReadWriteFlag is 0.
            page.MyControl6.CTrackValue = 70
            page.Close()
            Assert.Equal(70, CInt(IndataConfig(42)))
        End Using
    End Sub

    <Fact>
    Public Sub EnginePageLoadsListsAndKeepsACrankSuccessBox()
        Using r As New Rig()
            Rig.Buffers()
            InitValue(1) = "1"
            ' Words 14 to 19 feed NumericUpDown1, MyControl1, NumericUpDown2, ComboBox1,
            ' MyControl2 and MyControl3 in that order, and word 47 feeds MyControl4, as the
            ' assertions below show.
            Dim values() As UInt16 = {118, 1500, 3, 1, 25, 200}
            values.CopyTo(IndataConfig, 14)
            IndataConfig(47) = 800
            IndataConfig(53) = 1
            IndataConfig(54) = 1
            IndataConfig(55) = 2
            Dim page As New Frm_Engine()
            page.Show()
            Assert.Equal(EngineType_E.Length, page.ComboBox1.Items.Count)
            Assert.Equal(SPN_C.Length, page.ComboBox2.Items.Count)
            Assert.Equal(New Integer() {118, 3, 1, 1}, New Integer() {page.NumericUpDown1.Value, page.NumericUpDown2.Value, page.ComboBox1.SelectedIndex, page.ComboBox2.SelectedIndex})
            Assert.Equal(New Long() {1500, 25, 200, 800}, New Long() {page.MyControl1.CTrackValue, page.MyControl2.CTrackValue, page.MyControl3.CTrackValue, page.MyControl4.CTrackValue})
            Assert.True(page.CheckBox3.Checked AndAlso page.Panel6.Enabled)
            ' Code 1 is battery voltage alone.
            Assert.True(page.CheckBox10.Checked)
            Assert.False(page.CheckBox9.Checked)
            ' With CheckBox10 cleared, no crank success box is left checked, so Close checks
            ' CheckBox9 and still saves 2 in word 55.
            page.CheckBox10.Checked = False
            page.NumericUpDown1.Value = 100
            page.Close()
            Assert.True(page.CheckBox9.Checked)
            ' The new NumericUpDown1 value of 100 is saved in word 14.
            Assert.Equal(New UInt16() {100, 0, 2}, New UInt16() {IndataConfig(14), IndataConfig(17), IndataConfig(55)})
        End Using
    End Sub
End Class
