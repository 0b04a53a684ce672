' Jobs 1, 3, 4, 8 and 12: the program's start FrmMain, its read command, its polling and its pages.
Public Class MainTests

    Private Shared Sub Open(ByVal main As FrmMain, ByVal page As Integer)
        ' Selecting a node raises AfterSelect, which opens the page with that index.
        main.TreeView1.SelectedNode = main.TreeView1.Nodes(page)
    End Sub

    <Fact>
    Public Sub StartReadsIniAndFontsSizesBuffersAndSavesOnClose()
        Using r As New Rig("")
            Dim main = Rig.Main()
            ' InitValue(0) to (3) as Rig.Main leaves them, with language flag "1" for English.
            Assert.Equal(New String() {"CALTEDEX", "1", r.AppEnd, "9600"}, New String() {InitValue(0), InitValue(1), InitValue(2), InitValue(3)})
            Assert.StartsWith("电源额定", StrWord)
            Assert.StartsWith("电源主备用", StrWord560)
            ' ReDim to N - 1 gives N elements: 1023 words per config buffer, and 165 + 233 = 398
            ' polled words.
            Assert.Equal(New Integer() {1023, 1023, 1023, 165, 233}, New Integer() {InitConfig.Length, IndataConfig.Length, ModConfig.Length, RealTimeData.Length, BitData.Length})
            Assert.Equal(1, CInt(ModAddr))
            main.Close()
            Assert.Contains("COM=" & r.AppEnd, IO.File.ReadAllText(Rig.Startup("Init.ini")))
            ' Without Init.ini the defaults stand.
            IO.File.Delete(Rig.Startup("Init.ini"))
            ' With the file gone, ReadInitValue falls back to defaults such as COM1.
            ReadInitValue()
            Assert.Equal(New String() {"CALTEDEX", "COM1", "9600"}, New String() {InitValue(0), InitValue(2), InitValue(3)})
        End Using
    End Sub

    <Fact>
    Public Sub ReadPutsEachBlockAtItsOffsetAndReloadsTheOpenPage()
        ' Each block start is paired with the offset its words take in the config buffers. The
        ' register list sets block + 1 to 100 + i, which must land at offset + 1; for example,
        ' &H1301 lands at IndataConfig(60).
        Dim blocks() As Integer = {&H1000, &H1100, &H1200, &H1300, &H1700, &H1800, &H3000, &H2000, &H8000, &H9000}
        Dim offsets() As Integer = {0, 14, 401, 59, 269, 329, 411, 507, 603, 813}
        ' &H1117 is word 23 of the &H1100 block, so 240 lands at 14 + 23 = 37 and appears on the
        ' open battery page.
        Dim regs As String = "0x001A 28" & vbLf & "0x1117 240" & vbLf
        For i As Integer = 0 To blocks.Length - 1
            regs &= "0x" & Hex(blocks(i) + 1) & " " & (i + 100) & vbLf
        Next
        Using r As New Rig(regs)
            Dim main = Rig.Main()
            Open(main, 0)
            main.ToolStripButton1.PerformClick()
            Assert.True(ComCmd.RConfig)
            ' The click only sets the flag; pumping messages lets timer ticks run the read, which
            ' clears the flag when done.
            Assert.True(Rig.Pump(Function() Not ComCmd.RConfig, 30000))
            Assert.Equal(100, main.ToolStripProgressBar1.Value)
            For i As Integer = 0 To blocks.Length - 1
                Assert.Equal(i + 100, CInt(IndataConfig(offsets(i) + 1)))
            Next
            Assert.Equal(New UInt16() {240, 240, 240}, New UInt16() {InitConfig(37), IndataConfig(37), ModConfig(37)})
            Assert.Equal(240L, My.Forms.Frm_Bat.MyControl1.CTrackValue)
        End Using
    End Sub

    <Fact>
    Public Sub ReadThatFailsALaterBlockCopiesNothing()
        Using r As New Rig()
            ' The block at &H1000 reads well (word 1 = 9); every other request gets a reply of the
            ' right length whose CRC is wrong.
            Dim first() As UInt16 = New UInt16(13) {}
            first(1) = 9
            Dim good() As Byte = Rig.Reply(first)
            ' Bytes 2 and 3 of a request are the start address, so only &H1000 gets the good
            ' reply. The others get q(5) * 2 + 5 zero bytes (address, function, byte count, two
            ' bytes per word and the CRC), so their CRC fails.
            r.Serve(Function(q) If(q(2) = &H10 And q(3) = 0, good, New Byte(q(5) * 2 + 4) {}))
            Dim main = Rig.Main()
            main.ToolStripButton1.PerformClick()
            Assert.True(Rig.Pump(Function() Not ComCmd.RConfig, 30000))
            ' InData holds the good first block, yet the config buffers stay zero because they are
            ' copied only after every block succeeds.
            Assert.Equal(9, CInt(InData(1)))
            Assert.Equal(New UInt16() {0, 0, 0}, New UInt16() {InitConfig(1), IndataConfig(1), ModConfig(1)})
        End Using
    End Sub

    <Fact>
    Public Sub RealTimePageShowsPolledValuesAndDashesOnLinkError()
        ' Register &H47 is 71, so 245 lands in RealTimeData(71) and shows as 24.5V. &HB1 is 177,
        ' which is 165 + 12, so 257 lands in BitData(12).
        Using r As New Rig("0x0047 245" & vbLf & "0x0049 1500" & vbLf & "0x004B 32" & vbLf & "0x004C 560" & vbLf & "0x004D 12" & vbLf &
                           "0x004F 24" & vbLf & "0x0050 6" & vbLf & "0x0051 15" & vbLf & "0x00B1 257")
            Dim main = Rig.Main()
            Open(main, 3)
            Dim page = My.Forms.Frm_RPU560_Data
            Assert.True(Rig.Pump(Function() page.Label12.Text = "24.5V"))
            Assert.Equal(New String() {"1500r/min", "Main Battery Power", "RPU560", "V 1.2", "2024-06-15"},
                         New String() {page.Label2.Text, page.Label4.Text, page.Label13.Text, page.Label14.Text, page.Label16.Text})
            Assert.Equal(New UInt16() {245, 257}, New UInt16() {RealTimeData(71), BitData(12)})
            ' Once the controller stops answering, the page replaces its values with dashes.
            r.StopController()
            Assert.True(Rig.Pump(Function() page.Label12.Text = "- - -"))
        End Using
    End Sub

    <Fact>
    Public Sub McPanelOpensAsAChildWithItsKeys()
        Using r As New Rig("")
            Dim main = Rig.Main()
            Open(main, 4)
            Dim page = My.Forms.Frm_Display_MC
            Assert.True(page.Visible)
            Assert.Same(main, page.MdiParent)
            Assert.Equal(4, Tag_treeview)
            Assert.NotNull(page.But_Key1.BackgroundImage)
        End Using
    End Sub

    <Fact>
    Public Sub LanguageSwitchReappliesResourcesToFormAndChildren()
        Using r As New Rig("")
            Dim main = Rig.Main()
            Open(main, 0)
            Dim page = My.Forms.Frm_Bat
            Dim home As Point = page.GroupBox3.Location
            Assert.Equal("Battery", page.GroupBox3.Text)
            ' Moving the group box shows that the switch reapplies layout too: its resource
            ' Location puts it back home.
            page.GroupBox3.Location = New Point(home.X + 50, home.Y + 50)
            main.ToolStripButton2.PerformClick()
            Assert.Equal("zh-CN", Threading.Thread.CurrentThread.CurrentUICulture.Name)
            Assert.Equal(New String() {"0", "电池设置", "电池"}, New String() {InitValue(1), main.TreeView1.Nodes(0).Text, page.GroupBox3.Text})
            Assert.Equal(home, page.GroupBox3.Location)
            main.ToolStripButton2.PerformClick()
            ' Switching again restores English for the flag, the tree and the page.
            Assert.Equal(New String() {"1", "Battery", "Battery"}, New String() {InitValue(1), main.TreeView1.Nodes(0).Text, page.GroupBox3.Text})
        End Using
    End Sub
End Class
