Namespace CALTEDEX
Public Class FrmMain

    ''' <summary>
    ''' InitValue must be read before its language flag is used, and every buffer is sized before
    ''' SerialPort_Tmr starts, since the first tick already copies into them.
    ''' </summary>
    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadInitValue()
        changeLanguage(IIf(InitValue(1) = 0, "zh-CN", "en"), Me)
        ReadWords()
        ModAddr = 1
        ReDim InitConfig(TALDAVEX6000_PYMAX - 1)
        ReDim IndataConfig(TALDAVEX6000_PYMAX - 1)
        ReDim ModConfig(TALDAVEX6000_PYMAX - 1)
        ' RealTimeData takes RealData_PY3 words and BitData takes the other 398 - RealData_PY3,
        ' which together make exactly the 398 words each poll reads.
        ReDim RealTimeData(RealData_PY3 - 1)
        ReDim BitData(397 - RealData_PY3)
        Captions()
        SerialPort_Tmr.Enabled = True
    End Sub

    ''' <summary>
    ''' The tree is cleared before nodes are added, so repeated calls never duplicate nodes. Node
    ''' positions 0 to 4 must match the cases of TreeView1_AfterSelect.
    ''' </summary>
    Private Sub Captions()
        TreeView1.Nodes.Clear()
        If InitValue(1) = 0 Then
            ToolStripButton1.Text = "读取配置"
            ToolStripButton2.Text = "English"
            TreeView1.Nodes.AddRange(New TreeNode() {New TreeNode("电池设置"), New TreeNode("发动机设置"), New TreeNode("传感器1"), New TreeNode("实时数据"), New TreeNode("MC面板显示")})
        Else
            ToolStripButton1.Text = "Read Config"
            ToolStripButton2.Text = "中文"
            TreeView1.Nodes.AddRange(New TreeNode() {New TreeNode("Battery"), New TreeNode("Engine"), New TreeNode("Sensor 1"), New TreeNode("Real-time Data"), New TreeNode("MC Panel Display")})
        End If
    End Sub

    '切换语言：界面和打开的子窗体取该语言的资源，关闭时保存到 Init.ini
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        InitValue(1) = IIf(InitValue(1) = 0, "1", "0")
        changeLanguage(IIf(InitValue(1) = 0, "zh-CN", "en"), Me)
        Captions()
    End Sub

    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SerialPort_Tmr.Enabled = False
        SaveConfig()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Only raises the flag; the next timer tick performs the read.
        ComCmd.RConfig = True
    End Sub

    '串口命令分解
    Private Sub SerialPort_Tmr_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SerialPort_Tmr.Tick
        If Com_Hold Then Exit Sub
        ' The timer stays off for the whole exchange and is switched back on at the end, so a slow
        ' read never overlaps another tick.
        SerialPort_Tmr.Enabled = False
        If ComCmd.RConfig Then
            ToolStripProgressBar1.Value = 0
            ' The buffers change only when the whole read succeeds. On failure they keep their
            ' contents and the flag is still cleared, so nothing retries the read.
            If ReadModConfig() Then
                Array.Copy(InData, InitConfig, InitConfig.Length)
                Array.Copy(InData, IndataConfig, IndataConfig.Length)
                Array.Copy(InData, ModConfig, ModConfig.Length)
                ReadWriteFlag = 1
                If ActiveMdiChild IsNot Nothing Then
                    ActiveMdiChild.Enabled = False
                    ActiveMdiChild.Enabled = True
                End If
            End If
            ComCmd.RConfig = False
        ElseIf OpenCom() Then
            ' Function code 3 reads 398 words from address 0. With RealData_PY3 = 165, register
            ' 177 lands in BitData(12).
            If ReadWriteData(ModAddr, 3, &H0, 398) Then
                Array.Copy(InData, 0, RealTimeData, 0, RealData_PY3)
                Array.Copy(InData, RealData_PY3, BitData, 0, BitData.Length)
            End If
        End If
        SerialPort_Tmr.Enabled = True
    End Sub

    ''' <summary>
    ''' Any index past 3 opens the MC panel, and Activate brings an already open page to the front.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Dim page As Form
        Tag_treeview = e.Node.Index
        Select Case Tag_treeview
            Case 0
                page = Frm_Bat
            Case 1
                page = Frm_Engine
            Case 2
                page = Frm_Sensor1
            Case 3
                page = Frm_RPU560_Data
            Case Else
                page = PELVOLIX.Frm_Display_MC
        End Select
        page.MdiParent = Me
        page.Show()
        page.Activate()
    End Sub
End Class
End Namespace
