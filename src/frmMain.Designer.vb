Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.InfoFrame = New System.Windows.Forms.GroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.CmdStore = New System.Windows.Forms.Button
        Me.CmdLoad = New System.Windows.Forms.Button
        Me.CmdConnect = New System.Windows.Forms.Button
        Me.ProgressBar = New System.Windows.Forms.ProgressBar
        Me.infoLabel_7 = New System.Windows.Forms.TextBox
        Me.infoLabel_5 = New System.Windows.Forms.TextBox
        Me.infoLabel_4 = New System.Windows.Forms.TextBox
        Me.infoLabel_3 = New System.Windows.Forms.TextBox
        Me.infoLabel_6 = New System.Windows.Forms.Label
        Me.infoLabel_2 = New System.Windows.Forms.Label
        Me.infoLabel_1 = New System.Windows.Forms.Label
        Me.infoLabel_0 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.MotorFrame = New System.Windows.Forms.GroupBox
        Me.MotorCmd_3 = New System.Windows.Forms.Button
        Me.MotorCmd_2 = New System.Windows.Forms.Button
        Me.MotorCmd_1 = New System.Windows.Forms.Button
        Me.MotorCmd_0 = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.MotorLabel_1 = New System.Windows.Forms.Label
        Me.MotorLabel_0 = New System.Windows.Forms.Label
        Me.MotorInfo_1 = New System.Windows.Forms.TextBox
        Me.MotorInfo_0 = New System.Windows.Forms.TextBox
        Me.OrgFrame = New System.Windows.Forms.GroupBox
        Me.OrgOffsetText = New System.Windows.Forms.TextBox
        Me.OrgLabel_0 = New System.Windows.Forms.Label
        Me.OrgModeOption_1 = New System.Windows.Forms.RadioButton
        Me.OrgModeOption_0 = New System.Windows.Forms.RadioButton
        Me.RunFrame = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.SplitOption_1 = New System.Windows.Forms.RadioButton
        Me.SplitOption_0 = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.DirOption_1 = New System.Windows.Forms.RadioButton
        Me.DirOption_0 = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.StageMode_1 = New System.Windows.Forms.RadioButton
        Me.StageMode_0 = New System.Windows.Forms.RadioButton
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.EmgStopFrame = New System.Windows.Forms.GroupBox
        Me.EmgPowerCheck = New System.Windows.Forms.CheckBox
        Me.LSSetupFrame = New System.Windows.Forms.GroupBox
        Me.LSFrame_1 = New System.Windows.Forms.GroupBox
        Me.LSOption_3 = New System.Windows.Forms.RadioButton
        Me.LSOption_2 = New System.Windows.Forms.RadioButton
        Me.LSFrame_0 = New System.Windows.Forms.GroupBox
        Me.LSOption_1 = New System.Windows.Forms.RadioButton
        Me.LSOption_0 = New System.Windows.Forms.RadioButton
        Me.JogFrame = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.JogSpeedText = New System.Windows.Forms.TextBox
        Me.JogLabel_0 = New System.Windows.Forms.Label
        Me.JogCheck = New System.Windows.Forms.CheckBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.DefJOGSpeedFrame = New System.Windows.Forms.GroupBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.DefJOGSpeedText_2 = New System.Windows.Forms.TextBox
        Me.DefJOGSpeedText_1 = New System.Windows.Forms.TextBox
        Me.DefJOGSpeedText_0 = New System.Windows.Forms.TextBox
        Me.DefJOGSpeedLabel_2 = New System.Windows.Forms.Label
        Me.DefJOGSpeedLabel_1 = New System.Windows.Forms.Label
        Me.DefJOGSpeedLabel_0 = New System.Windows.Forms.Label
        Me.DefORGSpeedFrame = New System.Windows.Forms.GroupBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.OrgSpeedText_2 = New System.Windows.Forms.TextBox
        Me.OrgSpeedText_1 = New System.Windows.Forms.TextBox
        Me.OrgSpeedText_0 = New System.Windows.Forms.TextBox
        Me.OrgSpeedLabel_2 = New System.Windows.Forms.Label
        Me.OrgSpeedLabel_1 = New System.Windows.Forms.Label
        Me.OrgSpeedLabel_0 = New System.Windows.Forms.Label
        Me.DefSpeedFrame = New System.Windows.Forms.GroupBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.DefSpeedText_2 = New System.Windows.Forms.TextBox
        Me.DefSpeedText_1 = New System.Windows.Forms.TextBox
        Me.DefSpeedText_0 = New System.Windows.Forms.TextBox
        Me.DefSpeedLabel_2 = New System.Windows.Forms.Label
        Me.DefSpeedLabel_1 = New System.Windows.Forms.Label
        Me.DefSpeedLabel_0 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.ComFlowFrame = New System.Windows.Forms.GroupBox
        Me.ComFlowCheck = New System.Windows.Forms.CheckBox
        Me.ComSpeedFrame = New System.Windows.Forms.GroupBox
        Me.ComSpeedOption_3 = New System.Windows.Forms.RadioButton
        Me.ComSpeedOption_2 = New System.Windows.Forms.RadioButton
        Me.ComSpeedOption_1 = New System.Windows.Forms.RadioButton
        Me.ComSpeedOption_0 = New System.Windows.Forms.RadioButton
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.JDialFrame = New System.Windows.Forms.GroupBox
        Me.ExtJdialLabel_1 = New System.Windows.Forms.Label
        Me.ExtJDialPulse = New System.Windows.Forms.TextBox
        Me.ExtJdialLabel_0 = New System.Windows.Forms.Label
        Me.ExtJDialCheck = New System.Windows.Forms.CheckBox
        Me.ExtLSFrame = New System.Windows.Forms.GroupBox
        Me.ExtLSCheck_1 = New System.Windows.Forms.CheckBox
        Me.ExtLSCheck_0 = New System.Windows.Forms.CheckBox
        Me.PowerUpFrame = New System.Windows.Forms.GroupBox
        Me.AutoPowerCheck = New System.Windows.Forms.CheckBox
        Me.PowerUpCheck = New System.Windows.Forms.CheckBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileClose = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileSave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuToolsOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.CmdInit = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.InfoFrame.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.MotorFrame.SuspendLayout()
        Me.OrgFrame.SuspendLayout()
        Me.RunFrame.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.EmgStopFrame.SuspendLayout()
        Me.LSSetupFrame.SuspendLayout()
        Me.LSFrame_1.SuspendLayout()
        Me.LSFrame_0.SuspendLayout()
        Me.JogFrame.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.DefJOGSpeedFrame.SuspendLayout()
        Me.DefORGSpeedFrame.SuspendLayout()
        Me.DefSpeedFrame.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.ComFlowFrame.SuspendLayout()
        Me.ComSpeedFrame.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.JDialFrame.SuspendLayout()
        Me.ExtLSFrame.SuspendLayout()
        Me.PowerUpFrame.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'InfoFrame
        '
        Me.InfoFrame.Controls.Add(Me.PictureBox2)
        Me.InfoFrame.Controls.Add(Me.PictureBox1)
        Me.InfoFrame.Controls.Add(Me.CmdStore)
        Me.InfoFrame.Controls.Add(Me.CmdLoad)
        Me.InfoFrame.Controls.Add(Me.CmdConnect)
        Me.InfoFrame.Controls.Add(Me.ProgressBar)
        Me.InfoFrame.Controls.Add(Me.infoLabel_7)
        Me.InfoFrame.Controls.Add(Me.infoLabel_5)
        Me.InfoFrame.Controls.Add(Me.infoLabel_4)
        Me.InfoFrame.Controls.Add(Me.infoLabel_3)
        Me.InfoFrame.Controls.Add(Me.infoLabel_6)
        Me.InfoFrame.Controls.Add(Me.infoLabel_2)
        Me.InfoFrame.Controls.Add(Me.infoLabel_1)
        Me.InfoFrame.Controls.Add(Me.infoLabel_0)
        Me.InfoFrame.Location = New System.Drawing.Point(12, 38)
        Me.InfoFrame.Name = "InfoFrame"
        Me.InfoFrame.Size = New System.Drawing.Size(203, 346)
        Me.InfoFrame.TabIndex = 0
        Me.InfoFrame.TabStop = False
        Me.InfoFrame.Text = "GSC-01 操作"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(6, 136)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(190, 33)
        Me.PictureBox2.TabIndex = 13
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Red
        Me.PictureBox1.Location = New System.Drawing.Point(46, 175)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'CmdStore
        '
        Me.CmdStore.Location = New System.Drawing.Point(114, 263)
        Me.CmdStore.Name = "CmdStore"
        Me.CmdStore.Size = New System.Drawing.Size(73, 26)
        Me.CmdStore.TabIndex = 11
        Me.CmdStore.Text = "設定値書込"
        Me.CmdStore.UseVisualStyleBackColor = True
        '
        'CmdLoad
        '
        Me.CmdLoad.Location = New System.Drawing.Point(114, 216)
        Me.CmdLoad.Name = "CmdLoad"
        Me.CmdLoad.Size = New System.Drawing.Size(73, 26)
        Me.CmdLoad.TabIndex = 10
        Me.CmdLoad.Text = "設定値読出"
        Me.CmdLoad.UseVisualStyleBackColor = True
        '
        'CmdConnect
        '
        Me.CmdConnect.Location = New System.Drawing.Point(114, 175)
        Me.CmdConnect.Name = "CmdConnect"
        Me.CmdConnect.Size = New System.Drawing.Size(73, 26)
        Me.CmdConnect.TabIndex = 3
        Me.CmdConnect.Text = "接続"
        Me.CmdConnect.UseVisualStyleBackColor = True
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(6, 311)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(181, 18)
        Me.ProgressBar.TabIndex = 8
        Me.ProgressBar.Visible = False
        '
        'infoLabel_7
        '
        Me.infoLabel_7.Location = New System.Drawing.Point(95, 141)
        Me.infoLabel_7.Name = "infoLabel_7"
        Me.infoLabel_7.ReadOnly = True
        Me.infoLabel_7.Size = New System.Drawing.Size(77, 19)
        Me.infoLabel_7.TabIndex = 7
        Me.infoLabel_7.Text = "------"
        Me.infoLabel_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'infoLabel_5
        '
        Me.infoLabel_5.Location = New System.Drawing.Point(95, 103)
        Me.infoLabel_5.Name = "infoLabel_5"
        Me.infoLabel_5.ReadOnly = True
        Me.infoLabel_5.Size = New System.Drawing.Size(58, 19)
        Me.infoLabel_5.TabIndex = 6
        Me.infoLabel_5.Text = "---"
        Me.infoLabel_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'infoLabel_4
        '
        Me.infoLabel_4.Location = New System.Drawing.Point(95, 66)
        Me.infoLabel_4.Name = "infoLabel_4"
        Me.infoLabel_4.ReadOnly = True
        Me.infoLabel_4.Size = New System.Drawing.Size(58, 19)
        Me.infoLabel_4.TabIndex = 5
        Me.infoLabel_4.Text = "-.--"
        Me.infoLabel_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'infoLabel_3
        '
        Me.infoLabel_3.Location = New System.Drawing.Point(95, 33)
        Me.infoLabel_3.Name = "infoLabel_3"
        Me.infoLabel_3.ReadOnly = True
        Me.infoLabel_3.Size = New System.Drawing.Size(92, 19)
        Me.infoLabel_3.TabIndex = 4
        Me.infoLabel_3.Text = "----------"
        Me.infoLabel_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'infoLabel_6
        '
        Me.infoLabel_6.AutoSize = True
        Me.infoLabel_6.Location = New System.Drawing.Point(11, 144)
        Me.infoLabel_6.Name = "infoLabel_6"
        Me.infoLabel_6.Size = New System.Drawing.Size(59, 12)
        Me.infoLabel_6.TabIndex = 3
        Me.infoLabel_6.Text = "Build Data"
        '
        'infoLabel_2
        '
        Me.infoLabel_2.AutoSize = True
        Me.infoLabel_2.Location = New System.Drawing.Point(10, 106)
        Me.infoLabel_2.Name = "infoLabel_2"
        Me.infoLabel_2.Size = New System.Drawing.Size(49, 12)
        Me.infoLabel_2.TabIndex = 2
        Me.infoLabel_2.Text = "Revision"
        '
        'infoLabel_1
        '
        Me.infoLabel_1.AutoSize = True
        Me.infoLabel_1.Location = New System.Drawing.Point(15, 69)
        Me.infoLabel_1.Name = "infoLabel_1"
        Me.infoLabel_1.Size = New System.Drawing.Size(44, 12)
        Me.infoLabel_1.TabIndex = 1
        Me.infoLabel_1.Text = "Version"
        '
        'infoLabel_0
        '
        Me.infoLabel_0.AutoSize = True
        Me.infoLabel_0.Location = New System.Drawing.Point(11, 36)
        Me.infoLabel_0.Name = "infoLabel_0"
        Me.infoLabel_0.Size = New System.Drawing.Size(65, 12)
        Me.infoLabel_0.TabIndex = 0
        Me.infoLabel_0.Text = "シリアル番号"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(221, 27)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(462, 403)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.MotorFrame)
        Me.TabPage1.Controls.Add(Me.OrgFrame)
        Me.TabPage1.Controls.Add(Me.RunFrame)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(454, 377)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "基本設定"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'MotorFrame
        '
        Me.MotorFrame.Controls.Add(Me.MotorCmd_3)
        Me.MotorFrame.Controls.Add(Me.MotorCmd_2)
        Me.MotorFrame.Controls.Add(Me.MotorCmd_1)
        Me.MotorFrame.Controls.Add(Me.MotorCmd_0)
        Me.MotorFrame.Controls.Add(Me.Label9)
        Me.MotorFrame.Controls.Add(Me.Label8)
        Me.MotorFrame.Controls.Add(Me.MotorLabel_1)
        Me.MotorFrame.Controls.Add(Me.MotorLabel_0)
        Me.MotorFrame.Controls.Add(Me.MotorInfo_1)
        Me.MotorFrame.Controls.Add(Me.MotorInfo_0)
        Me.MotorFrame.Location = New System.Drawing.Point(11, 179)
        Me.MotorFrame.Name = "MotorFrame"
        Me.MotorFrame.Size = New System.Drawing.Size(431, 178)
        Me.MotorFrame.TabIndex = 2
        Me.MotorFrame.TabStop = False
        Me.MotorFrame.Text = "モータ電流設定"
        '
        'MotorCmd_3
        '
        Me.MotorCmd_3.Location = New System.Drawing.Point(83, 128)
        Me.MotorCmd_3.Name = "MotorCmd_3"
        Me.MotorCmd_3.Size = New System.Drawing.Size(66, 44)
        Me.MotorCmd_3.TabIndex = 9
        Me.MotorCmd_3.Text = "駆動電流手動設定"
        Me.MotorCmd_3.UseVisualStyleBackColor = True
        '
        'MotorCmd_2
        '
        Me.MotorCmd_2.Location = New System.Drawing.Point(354, 128)
        Me.MotorCmd_2.Name = "MotorCmd_2"
        Me.MotorCmd_2.Size = New System.Drawing.Size(66, 44)
        Me.MotorCmd_2.TabIndex = 8
        Me.MotorCmd_2.Text = "駆動電流750mA"
        Me.MotorCmd_2.UseVisualStyleBackColor = True
        '
        'MotorCmd_1
        '
        Me.MotorCmd_1.Location = New System.Drawing.Point(270, 128)
        Me.MotorCmd_1.Name = "MotorCmd_1"
        Me.MotorCmd_1.Size = New System.Drawing.Size(66, 44)
        Me.MotorCmd_1.TabIndex = 7
        Me.MotorCmd_1.Text = "駆動電流660mA"
        Me.MotorCmd_1.UseVisualStyleBackColor = True
        '
        'MotorCmd_0
        '
        Me.MotorCmd_0.Location = New System.Drawing.Point(184, 128)
        Me.MotorCmd_0.Name = "MotorCmd_0"
        Me.MotorCmd_0.Size = New System.Drawing.Size(66, 44)
        Me.MotorCmd_0.TabIndex = 6
        Me.MotorCmd_0.Text = "駆動電流350mA"
        Me.MotorCmd_0.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(156, 83)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 12)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "mA"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(156, 46)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(22, 12)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "mA"
        '
        'MotorLabel_1
        '
        Me.MotorLabel_1.AutoSize = True
        Me.MotorLabel_1.Location = New System.Drawing.Point(10, 79)
        Me.MotorLabel_1.Name = "MotorLabel_1"
        Me.MotorLabel_1.Size = New System.Drawing.Size(90, 12)
        Me.MotorLabel_1.TabIndex = 3
        Me.MotorLabel_1.Text = "停止(STOP)電流"
        '
        'MotorLabel_0
        '
        Me.MotorLabel_0.AutoSize = True
        Me.MotorLabel_0.Location = New System.Drawing.Point(10, 46)
        Me.MotorLabel_0.Name = "MotorLabel_0"
        Me.MotorLabel_0.Size = New System.Drawing.Size(85, 12)
        Me.MotorLabel_0.TabIndex = 2
        Me.MotorLabel_0.Text = "駆動(RUN)電流"
        '
        'MotorInfo_1
        '
        Me.MotorInfo_1.Location = New System.Drawing.Point(102, 76)
        Me.MotorInfo_1.MaxLength = 3
        Me.MotorInfo_1.Name = "MotorInfo_1"
        Me.MotorInfo_1.Size = New System.Drawing.Size(47, 19)
        Me.MotorInfo_1.TabIndex = 1
        Me.MotorInfo_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MotorInfo_0
        '
        Me.MotorInfo_0.Location = New System.Drawing.Point(101, 42)
        Me.MotorInfo_0.MaxLength = 3
        Me.MotorInfo_0.Name = "MotorInfo_0"
        Me.MotorInfo_0.Size = New System.Drawing.Size(48, 19)
        Me.MotorInfo_0.TabIndex = 0
        Me.MotorInfo_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'OrgFrame
        '
        Me.OrgFrame.Controls.Add(Me.OrgOffsetText)
        Me.OrgFrame.Controls.Add(Me.OrgLabel_0)
        Me.OrgFrame.Controls.Add(Me.OrgModeOption_1)
        Me.OrgFrame.Controls.Add(Me.OrgModeOption_0)
        Me.OrgFrame.Location = New System.Drawing.Point(11, 96)
        Me.OrgFrame.Name = "OrgFrame"
        Me.OrgFrame.Size = New System.Drawing.Size(431, 77)
        Me.OrgFrame.TabIndex = 1
        Me.OrgFrame.TabStop = False
        Me.OrgFrame.Text = "原点復帰設定"
        '
        'OrgOffsetText
        '
        Me.OrgOffsetText.Location = New System.Drawing.Point(303, 21)
        Me.OrgOffsetText.Name = "OrgOffsetText"
        Me.OrgOffsetText.Size = New System.Drawing.Size(106, 19)
        Me.OrgOffsetText.TabIndex = 3
        Me.OrgOffsetText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'OrgLabel_0
        '
        Me.OrgLabel_0.AutoSize = True
        Me.OrgLabel_0.Location = New System.Drawing.Point(210, 24)
        Me.OrgLabel_0.Name = "OrgLabel_0"
        Me.OrgLabel_0.Size = New System.Drawing.Size(71, 12)
        Me.OrgLabel_0.TabIndex = 2
        Me.OrgLabel_0.Text = "原点オフセット"
        '
        'OrgModeOption_1
        '
        Me.OrgModeOption_1.AutoSize = True
        Me.OrgModeOption_1.Location = New System.Drawing.Point(14, 46)
        Me.OrgModeOption_1.Name = "OrgModeOption_1"
        Me.OrgModeOption_1.Size = New System.Drawing.Size(100, 16)
        Me.OrgModeOption_1.TabIndex = 1
        Me.OrgModeOption_1.Text = "LS間中央モード"
        Me.OrgModeOption_1.UseVisualStyleBackColor = True
        '
        'OrgModeOption_0
        '
        Me.OrgModeOption_0.AutoSize = True
        Me.OrgModeOption_0.Checked = True
        Me.OrgModeOption_0.Location = New System.Drawing.Point(14, 24)
        Me.OrgModeOption_0.Name = "OrgModeOption_0"
        Me.OrgModeOption_0.Size = New System.Drawing.Size(77, 16)
        Me.OrgModeOption_0.TabIndex = 0
        Me.OrgModeOption_0.TabStop = True
        Me.OrgModeOption_0.Text = "ＭＩＮＩモード"
        Me.OrgModeOption_0.UseVisualStyleBackColor = True
        '
        'RunFrame
        '
        Me.RunFrame.Controls.Add(Me.GroupBox3)
        Me.RunFrame.Controls.Add(Me.GroupBox2)
        Me.RunFrame.Controls.Add(Me.GroupBox1)
        Me.RunFrame.Location = New System.Drawing.Point(11, 6)
        Me.RunFrame.Name = "RunFrame"
        Me.RunFrame.Size = New System.Drawing.Size(431, 84)
        Me.RunFrame.TabIndex = 0
        Me.RunFrame.TabStop = False
        Me.RunFrame.Text = "動作条件設定"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.SplitOption_1)
        Me.GroupBox3.Controls.Add(Me.SplitOption_0)
        Me.GroupBox3.Location = New System.Drawing.Point(286, 13)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(113, 65)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        '
        'SplitOption_1
        '
        Me.SplitOption_1.AutoSize = True
        Me.SplitOption_1.Location = New System.Drawing.Point(12, 37)
        Me.SplitOption_1.Name = "SplitOption_1"
        Me.SplitOption_1.Size = New System.Drawing.Size(93, 16)
        Me.SplitOption_1.TabIndex = 6
        Me.SplitOption_1.Text = "Full Step駆動"
        Me.SplitOption_1.UseVisualStyleBackColor = True
        '
        'SplitOption_0
        '
        Me.SplitOption_0.AutoSize = True
        Me.SplitOption_0.Checked = True
        Me.SplitOption_0.Location = New System.Drawing.Point(12, 12)
        Me.SplitOption_0.Name = "SplitOption_0"
        Me.SplitOption_0.Size = New System.Drawing.Size(95, 16)
        Me.SplitOption_0.TabIndex = 3
        Me.SplitOption_0.TabStop = True
        Me.SplitOption_0.Text = "Half Step駆動"
        Me.SplitOption_0.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DirOption_1)
        Me.GroupBox2.Controls.Add(Me.DirOption_0)
        Me.GroupBox2.Location = New System.Drawing.Point(170, 13)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(91, 65)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        '
        'DirOption_1
        '
        Me.DirOption_1.AutoSize = True
        Me.DirOption_1.Location = New System.Drawing.Point(24, 39)
        Me.DirOption_1.Name = "DirOption_1"
        Me.DirOption_1.Size = New System.Drawing.Size(47, 16)
        Me.DirOption_1.TabIndex = 5
        Me.DirOption_1.Text = "逆転"
        Me.DirOption_1.UseVisualStyleBackColor = True
        '
        'DirOption_0
        '
        Me.DirOption_0.AutoSize = True
        Me.DirOption_0.Checked = True
        Me.DirOption_0.Location = New System.Drawing.Point(24, 15)
        Me.DirOption_0.Name = "DirOption_0"
        Me.DirOption_0.Size = New System.Drawing.Size(47, 16)
        Me.DirOption_0.TabIndex = 2
        Me.DirOption_0.TabStop = True
        Me.DirOption_0.Text = "正転"
        Me.DirOption_0.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.StageMode_1)
        Me.GroupBox1.Controls.Add(Me.StageMode_0)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(34, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(115, 65)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'StageMode_1
        '
        Me.StageMode_1.AutoSize = True
        Me.StageMode_1.Enabled = False
        Me.StageMode_1.Location = New System.Drawing.Point(8, 39)
        Me.StageMode_1.Name = "StageMode_1"
        Me.StageMode_1.Size = New System.Drawing.Size(85, 16)
        Me.StageMode_1.TabIndex = 4
        Me.StageMode_1.Text = "回転ステージ"
        Me.StageMode_1.UseVisualStyleBackColor = True
        '
        'StageMode_0
        '
        Me.StageMode_0.AutoSize = True
        Me.StageMode_0.Checked = True
        Me.StageMode_0.Location = New System.Drawing.Point(8, 17)
        Me.StageMode_0.Name = "StageMode_0"
        Me.StageMode_0.Size = New System.Drawing.Size(85, 16)
        Me.StageMode_0.TabIndex = 1
        Me.StageMode_0.TabStop = True
        Me.StageMode_0.Text = "直動ステージ"
        Me.StageMode_0.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.EmgStopFrame)
        Me.TabPage2.Controls.Add(Me.LSSetupFrame)
        Me.TabPage2.Controls.Add(Me.JogFrame)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(454, 377)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "基本設定２"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'EmgStopFrame
        '
        Me.EmgStopFrame.Controls.Add(Me.EmgPowerCheck)
        Me.EmgStopFrame.Location = New System.Drawing.Point(10, 284)
        Me.EmgStopFrame.Name = "EmgStopFrame"
        Me.EmgStopFrame.Size = New System.Drawing.Size(431, 52)
        Me.EmgStopFrame.TabIndex = 2
        Me.EmgStopFrame.TabStop = False
        Me.EmgStopFrame.Text = "非常停止設定"
        '
        'EmgPowerCheck
        '
        Me.EmgPowerCheck.AutoSize = True
        Me.EmgPowerCheck.Location = New System.Drawing.Point(28, 24)
        Me.EmgPowerCheck.Name = "EmgPowerCheck"
        Me.EmgPowerCheck.Size = New System.Drawing.Size(176, 16)
        Me.EmgPowerCheck.TabIndex = 0
        Me.EmgPowerCheck.Text = "非常停止時に励磁をOFFにする"
        Me.EmgPowerCheck.UseVisualStyleBackColor = True
        '
        'LSSetupFrame
        '
        Me.LSSetupFrame.Controls.Add(Me.LSFrame_1)
        Me.LSSetupFrame.Controls.Add(Me.LSFrame_0)
        Me.LSSetupFrame.Location = New System.Drawing.Point(10, 114)
        Me.LSSetupFrame.Name = "LSSetupFrame"
        Me.LSSetupFrame.Size = New System.Drawing.Size(432, 143)
        Me.LSSetupFrame.TabIndex = 1
        Me.LSSetupFrame.TabStop = False
        Me.LSSetupFrame.Text = "リミットセンサ設定"
        '
        'LSFrame_1
        '
        Me.LSFrame_1.Controls.Add(Me.LSOption_3)
        Me.LSFrame_1.Controls.Add(Me.LSOption_2)
        Me.LSFrame_1.Location = New System.Drawing.Point(233, 34)
        Me.LSFrame_1.Name = "LSFrame_1"
        Me.LSFrame_1.Size = New System.Drawing.Size(180, 76)
        Me.LSFrame_1.TabIndex = 1
        Me.LSFrame_1.TabStop = False
        Me.LSFrame_1.Text = "LS(-)設定"
        '
        'LSOption_3
        '
        Me.LSOption_3.AutoSize = True
        Me.LSOption_3.Location = New System.Drawing.Point(18, 50)
        Me.LSOption_3.Name = "LSOption_3"
        Me.LSOption_3.Size = New System.Drawing.Size(117, 16)
        Me.LSOption_3.TabIndex = 2
        Me.LSOption_3.Text = "Normal Open 設定"
        Me.LSOption_3.UseVisualStyleBackColor = True
        '
        'LSOption_2
        '
        Me.LSOption_2.AutoSize = True
        Me.LSOption_2.Checked = True
        Me.LSOption_2.Location = New System.Drawing.Point(18, 28)
        Me.LSOption_2.Name = "LSOption_2"
        Me.LSOption_2.Size = New System.Drawing.Size(120, 16)
        Me.LSOption_2.TabIndex = 1
        Me.LSOption_2.TabStop = True
        Me.LSOption_2.Text = "Normal Close 設定"
        Me.LSOption_2.UseVisualStyleBackColor = True
        '
        'LSFrame_0
        '
        Me.LSFrame_0.Controls.Add(Me.LSOption_1)
        Me.LSFrame_0.Controls.Add(Me.LSOption_0)
        Me.LSFrame_0.Location = New System.Drawing.Point(16, 34)
        Me.LSFrame_0.Name = "LSFrame_0"
        Me.LSFrame_0.Size = New System.Drawing.Size(191, 77)
        Me.LSFrame_0.TabIndex = 0
        Me.LSFrame_0.TabStop = False
        Me.LSFrame_0.Text = "LS(+)設定"
        '
        'LSOption_1
        '
        Me.LSOption_1.AutoSize = True
        Me.LSOption_1.Location = New System.Drawing.Point(17, 50)
        Me.LSOption_1.Name = "LSOption_1"
        Me.LSOption_1.Size = New System.Drawing.Size(117, 16)
        Me.LSOption_1.TabIndex = 1
        Me.LSOption_1.Text = "Normal Open 設定"
        Me.LSOption_1.UseVisualStyleBackColor = True
        '
        'LSOption_0
        '
        Me.LSOption_0.AutoSize = True
        Me.LSOption_0.Checked = True
        Me.LSOption_0.Location = New System.Drawing.Point(17, 28)
        Me.LSOption_0.Name = "LSOption_0"
        Me.LSOption_0.Size = New System.Drawing.Size(120, 16)
        Me.LSOption_0.TabIndex = 0
        Me.LSOption_0.TabStop = True
        Me.LSOption_0.Text = "Normal Close 設定"
        Me.LSOption_0.UseVisualStyleBackColor = True
        '
        'JogFrame
        '
        Me.JogFrame.Controls.Add(Me.Label11)
        Me.JogFrame.Controls.Add(Me.JogSpeedText)
        Me.JogFrame.Controls.Add(Me.JogLabel_0)
        Me.JogFrame.Controls.Add(Me.JogCheck)
        Me.JogFrame.Location = New System.Drawing.Point(9, 10)
        Me.JogFrame.Name = "JogFrame"
        Me.JogFrame.Size = New System.Drawing.Size(434, 86)
        Me.JogFrame.TabIndex = 0
        Me.JogFrame.TabStop = False
        Me.JogFrame.Text = "ジョグ動作設定"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(226, 61)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(26, 12)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "PPS"
        '
        'JogSpeedText
        '
        Me.JogSpeedText.Location = New System.Drawing.Point(109, 58)
        Me.JogSpeedText.Name = "JogSpeedText"
        Me.JogSpeedText.Size = New System.Drawing.Size(111, 19)
        Me.JogSpeedText.TabIndex = 2
        Me.JogSpeedText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'JogLabel_0
        '
        Me.JogLabel_0.AutoSize = True
        Me.JogLabel_0.Location = New System.Drawing.Point(22, 61)
        Me.JogLabel_0.Name = "JogLabel_0"
        Me.JogLabel_0.Size = New System.Drawing.Size(78, 12)
        Me.JogLabel_0.TabIndex = 1
        Me.JogLabel_0.Text = "ジョグ動作速度"
        '
        'JogCheck
        '
        Me.JogCheck.AutoSize = True
        Me.JogCheck.Checked = True
        Me.JogCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.JogCheck.Location = New System.Drawing.Point(22, 25)
        Me.JogCheck.Name = "JogCheck"
        Me.JogCheck.Size = New System.Drawing.Size(192, 16)
        Me.JogCheck.TabIndex = 0
        Me.JogCheck.Text = "ジョグスイッチ／外部ジョグ動作有効"
        Me.JogCheck.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.DefJOGSpeedFrame)
        Me.TabPage5.Controls.Add(Me.DefORGSpeedFrame)
        Me.TabPage5.Controls.Add(Me.DefSpeedFrame)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(454, 377)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'DefJOGSpeedFrame
        '
        Me.DefJOGSpeedFrame.Controls.Add(Me.Label31)
        Me.DefJOGSpeedFrame.Controls.Add(Me.Label28)
        Me.DefJOGSpeedFrame.Controls.Add(Me.Label27)
        Me.DefJOGSpeedFrame.Controls.Add(Me.DefJOGSpeedText_2)
        Me.DefJOGSpeedFrame.Controls.Add(Me.DefJOGSpeedText_1)
        Me.DefJOGSpeedFrame.Controls.Add(Me.DefJOGSpeedText_0)
        Me.DefJOGSpeedFrame.Controls.Add(Me.DefJOGSpeedLabel_2)
        Me.DefJOGSpeedFrame.Controls.Add(Me.DefJOGSpeedLabel_1)
        Me.DefJOGSpeedFrame.Controls.Add(Me.DefJOGSpeedLabel_0)
        Me.DefJOGSpeedFrame.Location = New System.Drawing.Point(6, 264)
        Me.DefJOGSpeedFrame.Name = "DefJOGSpeedFrame"
        Me.DefJOGSpeedFrame.Size = New System.Drawing.Size(435, 111)
        Me.DefJOGSpeedFrame.TabIndex = 2
        Me.DefJOGSpeedFrame.TabStop = False
        Me.DefJOGSpeedFrame.Text = "ＪＯＧ速度詳細設定"
        Me.DefJOGSpeedFrame.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(289, 89)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(21, 12)
        Me.Label31.TabIndex = 9
        Me.Label31.Text = "mS"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(289, 60)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(26, 12)
        Me.Label28.TabIndex = 8
        Me.Label28.Text = "PPS"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(289, 33)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(26, 12)
        Me.Label27.TabIndex = 7
        Me.Label27.Text = "PPS"
        '
        'DefJOGSpeedText_2
        '
        Me.DefJOGSpeedText_2.Location = New System.Drawing.Point(229, 86)
        Me.DefJOGSpeedText_2.Name = "DefJOGSpeedText_2"
        Me.DefJOGSpeedText_2.Size = New System.Drawing.Size(54, 19)
        Me.DefJOGSpeedText_2.TabIndex = 5
        Me.DefJOGSpeedText_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DefJOGSpeedText_1
        '
        Me.DefJOGSpeedText_1.Location = New System.Drawing.Point(201, 57)
        Me.DefJOGSpeedText_1.Name = "DefJOGSpeedText_1"
        Me.DefJOGSpeedText_1.Size = New System.Drawing.Size(82, 19)
        Me.DefJOGSpeedText_1.TabIndex = 4
        Me.DefJOGSpeedText_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DefJOGSpeedText_0
        '
        Me.DefJOGSpeedText_0.Location = New System.Drawing.Point(201, 26)
        Me.DefJOGSpeedText_0.Name = "DefJOGSpeedText_0"
        Me.DefJOGSpeedText_0.Size = New System.Drawing.Size(82, 19)
        Me.DefJOGSpeedText_0.TabIndex = 3
        Me.DefJOGSpeedText_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DefJOGSpeedLabel_2
        '
        Me.DefJOGSpeedLabel_2.AutoSize = True
        Me.DefJOGSpeedLabel_2.Location = New System.Drawing.Point(22, 86)
        Me.DefJOGSpeedLabel_2.Name = "DefJOGSpeedLabel_2"
        Me.DefJOGSpeedLabel_2.Size = New System.Drawing.Size(65, 12)
        Me.DefJOGSpeedLabel_2.TabIndex = 2
        Me.DefJOGSpeedLabel_2.Text = "加減速時間"
        '
        'DefJOGSpeedLabel_1
        '
        Me.DefJOGSpeedLabel_1.AutoSize = True
        Me.DefJOGSpeedLabel_1.Location = New System.Drawing.Point(22, 60)
        Me.DefJOGSpeedLabel_1.Name = "DefJOGSpeedLabel_1"
        Me.DefJOGSpeedLabel_1.Size = New System.Drawing.Size(61, 12)
        Me.DefJOGSpeedLabel_1.TabIndex = 1
        Me.DefJOGSpeedLabel_1.Text = "運転速度Ｆ"
        '
        'DefJOGSpeedLabel_0
        '
        Me.DefJOGSpeedLabel_0.AutoSize = True
        Me.DefJOGSpeedLabel_0.Location = New System.Drawing.Point(22, 33)
        Me.DefJOGSpeedLabel_0.Name = "DefJOGSpeedLabel_0"
        Me.DefJOGSpeedLabel_0.Size = New System.Drawing.Size(62, 12)
        Me.DefJOGSpeedLabel_0.TabIndex = 0
        Me.DefJOGSpeedLabel_0.Text = "運転速度Ｓ"
        '
        'DefORGSpeedFrame
        '
        Me.DefORGSpeedFrame.Controls.Add(Me.Label30)
        Me.DefORGSpeedFrame.Controls.Add(Me.Label26)
        Me.DefORGSpeedFrame.Controls.Add(Me.Label25)
        Me.DefORGSpeedFrame.Controls.Add(Me.OrgSpeedText_2)
        Me.DefORGSpeedFrame.Controls.Add(Me.OrgSpeedText_1)
        Me.DefORGSpeedFrame.Controls.Add(Me.OrgSpeedText_0)
        Me.DefORGSpeedFrame.Controls.Add(Me.OrgSpeedLabel_2)
        Me.DefORGSpeedFrame.Controls.Add(Me.OrgSpeedLabel_1)
        Me.DefORGSpeedFrame.Controls.Add(Me.OrgSpeedLabel_0)
        Me.DefORGSpeedFrame.Location = New System.Drawing.Point(6, 134)
        Me.DefORGSpeedFrame.Name = "DefORGSpeedFrame"
        Me.DefORGSpeedFrame.Size = New System.Drawing.Size(434, 124)
        Me.DefORGSpeedFrame.TabIndex = 1
        Me.DefORGSpeedFrame.TabStop = False
        Me.DefORGSpeedFrame.Text = "ＯＲＧ速度初期値設定"
        Me.DefORGSpeedFrame.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(289, 91)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(21, 12)
        Me.Label30.TabIndex = 9
        Me.Label30.Text = "mS"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(289, 60)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(26, 12)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "PPS"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(289, 31)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(26, 12)
        Me.Label25.TabIndex = 7
        Me.Label25.Text = "PPS"
        '
        'OrgSpeedText_2
        '
        Me.OrgSpeedText_2.Location = New System.Drawing.Point(229, 88)
        Me.OrgSpeedText_2.Name = "OrgSpeedText_2"
        Me.OrgSpeedText_2.Size = New System.Drawing.Size(54, 19)
        Me.OrgSpeedText_2.TabIndex = 5
        Me.OrgSpeedText_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'OrgSpeedText_1
        '
        Me.OrgSpeedText_1.Location = New System.Drawing.Point(201, 57)
        Me.OrgSpeedText_1.Name = "OrgSpeedText_1"
        Me.OrgSpeedText_1.Size = New System.Drawing.Size(82, 19)
        Me.OrgSpeedText_1.TabIndex = 4
        Me.OrgSpeedText_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'OrgSpeedText_0
        '
        Me.OrgSpeedText_0.Location = New System.Drawing.Point(201, 28)
        Me.OrgSpeedText_0.Name = "OrgSpeedText_0"
        Me.OrgSpeedText_0.Size = New System.Drawing.Size(82, 19)
        Me.OrgSpeedText_0.TabIndex = 3
        Me.OrgSpeedText_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'OrgSpeedLabel_2
        '
        Me.OrgSpeedLabel_2.AutoSize = True
        Me.OrgSpeedLabel_2.Location = New System.Drawing.Point(18, 95)
        Me.OrgSpeedLabel_2.Name = "OrgSpeedLabel_2"
        Me.OrgSpeedLabel_2.Size = New System.Drawing.Size(65, 12)
        Me.OrgSpeedLabel_2.TabIndex = 2
        Me.OrgSpeedLabel_2.Text = "加減速時間"
        '
        'OrgSpeedLabel_1
        '
        Me.OrgSpeedLabel_1.AutoSize = True
        Me.OrgSpeedLabel_1.Location = New System.Drawing.Point(18, 60)
        Me.OrgSpeedLabel_1.Name = "OrgSpeedLabel_1"
        Me.OrgSpeedLabel_1.Size = New System.Drawing.Size(61, 12)
        Me.OrgSpeedLabel_1.TabIndex = 1
        Me.OrgSpeedLabel_1.Text = "運転速度Ｆ"
        '
        'OrgSpeedLabel_0
        '
        Me.OrgSpeedLabel_0.AutoSize = True
        Me.OrgSpeedLabel_0.Location = New System.Drawing.Point(18, 31)
        Me.OrgSpeedLabel_0.Name = "OrgSpeedLabel_0"
        Me.OrgSpeedLabel_0.Size = New System.Drawing.Size(62, 12)
        Me.OrgSpeedLabel_0.TabIndex = 0
        Me.OrgSpeedLabel_0.Text = "運転速度Ｓ"
        '
        'DefSpeedFrame
        '
        Me.DefSpeedFrame.Controls.Add(Me.Label29)
        Me.DefSpeedFrame.Controls.Add(Me.Label24)
        Me.DefSpeedFrame.Controls.Add(Me.Label23)
        Me.DefSpeedFrame.Controls.Add(Me.DefSpeedText_2)
        Me.DefSpeedFrame.Controls.Add(Me.DefSpeedText_1)
        Me.DefSpeedFrame.Controls.Add(Me.DefSpeedText_0)
        Me.DefSpeedFrame.Controls.Add(Me.DefSpeedLabel_2)
        Me.DefSpeedFrame.Controls.Add(Me.DefSpeedLabel_1)
        Me.DefSpeedFrame.Controls.Add(Me.DefSpeedLabel_0)
        Me.DefSpeedFrame.Location = New System.Drawing.Point(7, 11)
        Me.DefSpeedFrame.Name = "DefSpeedFrame"
        Me.DefSpeedFrame.Size = New System.Drawing.Size(434, 117)
        Me.DefSpeedFrame.TabIndex = 0
        Me.DefSpeedFrame.TabStop = False
        Me.DefSpeedFrame.Text = "速度初期値設定"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(288, 89)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(21, 12)
        Me.Label29.TabIndex = 8
        Me.Label29.Text = "mS"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(288, 62)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(26, 12)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "PPS"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(288, 31)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(26, 12)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "PPS"
        '
        'DefSpeedText_2
        '
        Me.DefSpeedText_2.Location = New System.Drawing.Point(228, 86)
        Me.DefSpeedText_2.Name = "DefSpeedText_2"
        Me.DefSpeedText_2.Size = New System.Drawing.Size(54, 19)
        Me.DefSpeedText_2.TabIndex = 5
        Me.DefSpeedText_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DefSpeedText_1
        '
        Me.DefSpeedText_1.Location = New System.Drawing.Point(200, 59)
        Me.DefSpeedText_1.Name = "DefSpeedText_1"
        Me.DefSpeedText_1.Size = New System.Drawing.Size(82, 19)
        Me.DefSpeedText_1.TabIndex = 4
        Me.DefSpeedText_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DefSpeedText_0
        '
        Me.DefSpeedText_0.Location = New System.Drawing.Point(200, 28)
        Me.DefSpeedText_0.Name = "DefSpeedText_0"
        Me.DefSpeedText_0.Size = New System.Drawing.Size(82, 19)
        Me.DefSpeedText_0.TabIndex = 3
        Me.DefSpeedText_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DefSpeedLabel_2
        '
        Me.DefSpeedLabel_2.AutoSize = True
        Me.DefSpeedLabel_2.Location = New System.Drawing.Point(17, 89)
        Me.DefSpeedLabel_2.Name = "DefSpeedLabel_2"
        Me.DefSpeedLabel_2.Size = New System.Drawing.Size(65, 12)
        Me.DefSpeedLabel_2.TabIndex = 2
        Me.DefSpeedLabel_2.Text = "加減速時間"
        '
        'DefSpeedLabel_1
        '
        Me.DefSpeedLabel_1.AutoSize = True
        Me.DefSpeedLabel_1.Location = New System.Drawing.Point(17, 62)
        Me.DefSpeedLabel_1.Name = "DefSpeedLabel_1"
        Me.DefSpeedLabel_1.Size = New System.Drawing.Size(60, 12)
        Me.DefSpeedLabel_1.TabIndex = 1
        Me.DefSpeedLabel_1.Text = "運転速度F"
        '
        'DefSpeedLabel_0
        '
        Me.DefSpeedLabel_0.AutoSize = True
        Me.DefSpeedLabel_0.Location = New System.Drawing.Point(17, 31)
        Me.DefSpeedLabel_0.Name = "DefSpeedLabel_0"
        Me.DefSpeedLabel_0.Size = New System.Drawing.Size(60, 12)
        Me.DefSpeedLabel_0.TabIndex = 0
        Me.DefSpeedLabel_0.Text = "運転速度S"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ComFlowFrame)
        Me.TabPage3.Controls.Add(Me.ComSpeedFrame)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(454, 377)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "通信設定"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ComFlowFrame
        '
        Me.ComFlowFrame.Controls.Add(Me.ComFlowCheck)
        Me.ComFlowFrame.Location = New System.Drawing.Point(247, 17)
        Me.ComFlowFrame.Name = "ComFlowFrame"
        Me.ComFlowFrame.Size = New System.Drawing.Size(190, 60)
        Me.ComFlowFrame.TabIndex = 1
        Me.ComFlowFrame.TabStop = False
        Me.ComFlowFrame.Text = "フロー制御"
        '
        'ComFlowCheck
        '
        Me.ComFlowCheck.AutoSize = True
        Me.ComFlowCheck.Checked = True
        Me.ComFlowCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ComFlowCheck.Location = New System.Drawing.Point(25, 28)
        Me.ComFlowCheck.Name = "ComFlowCheck"
        Me.ComFlowCheck.Size = New System.Drawing.Size(99, 16)
        Me.ComFlowCheck.TabIndex = 0
        Me.ComFlowCheck.Text = "フロー制御有効"
        Me.ComFlowCheck.UseVisualStyleBackColor = True
        '
        'ComSpeedFrame
        '
        Me.ComSpeedFrame.Controls.Add(Me.ComSpeedOption_3)
        Me.ComSpeedFrame.Controls.Add(Me.ComSpeedOption_2)
        Me.ComSpeedFrame.Controls.Add(Me.ComSpeedOption_1)
        Me.ComSpeedFrame.Controls.Add(Me.ComSpeedOption_0)
        Me.ComSpeedFrame.Location = New System.Drawing.Point(16, 17)
        Me.ComSpeedFrame.Name = "ComSpeedFrame"
        Me.ComSpeedFrame.Size = New System.Drawing.Size(211, 128)
        Me.ComSpeedFrame.TabIndex = 0
        Me.ComSpeedFrame.TabStop = False
        Me.ComSpeedFrame.Text = "通信速度"
        '
        'ComSpeedOption_3
        '
        Me.ComSpeedOption_3.AutoSize = True
        Me.ComSpeedOption_3.Location = New System.Drawing.Point(15, 97)
        Me.ComSpeedOption_3.Name = "ComSpeedOption_3"
        Me.ComSpeedOption_3.Size = New System.Drawing.Size(53, 16)
        Me.ComSpeedOption_3.TabIndex = 3
        Me.ComSpeedOption_3.Text = "38400"
        Me.ComSpeedOption_3.UseVisualStyleBackColor = True
        '
        'ComSpeedOption_2
        '
        Me.ComSpeedOption_2.AutoSize = True
        Me.ComSpeedOption_2.Location = New System.Drawing.Point(15, 75)
        Me.ComSpeedOption_2.Name = "ComSpeedOption_2"
        Me.ComSpeedOption_2.Size = New System.Drawing.Size(53, 16)
        Me.ComSpeedOption_2.TabIndex = 2
        Me.ComSpeedOption_2.Text = "19200"
        Me.ComSpeedOption_2.UseVisualStyleBackColor = True
        '
        'ComSpeedOption_1
        '
        Me.ComSpeedOption_1.AutoSize = True
        Me.ComSpeedOption_1.Checked = True
        Me.ComSpeedOption_1.Location = New System.Drawing.Point(15, 50)
        Me.ComSpeedOption_1.Name = "ComSpeedOption_1"
        Me.ComSpeedOption_1.Size = New System.Drawing.Size(47, 16)
        Me.ComSpeedOption_1.TabIndex = 1
        Me.ComSpeedOption_1.TabStop = True
        Me.ComSpeedOption_1.Text = "9600"
        Me.ComSpeedOption_1.UseVisualStyleBackColor = True
        '
        'ComSpeedOption_0
        '
        Me.ComSpeedOption_0.AutoSize = True
        Me.ComSpeedOption_0.Location = New System.Drawing.Point(15, 28)
        Me.ComSpeedOption_0.Name = "ComSpeedOption_0"
        Me.ComSpeedOption_0.Size = New System.Drawing.Size(47, 16)
        Me.ComSpeedOption_0.TabIndex = 0
        Me.ComSpeedOption_0.Text = "4800"
        Me.ComSpeedOption_0.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.JDialFrame)
        Me.TabPage4.Controls.Add(Me.ExtLSFrame)
        Me.TabPage4.Controls.Add(Me.PowerUpFrame)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(454, 377)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'JDialFrame
        '
        Me.JDialFrame.Controls.Add(Me.ExtJdialLabel_1)
        Me.JDialFrame.Controls.Add(Me.ExtJDialPulse)
        Me.JDialFrame.Controls.Add(Me.ExtJdialLabel_0)
        Me.JDialFrame.Controls.Add(Me.ExtJDialCheck)
        Me.JDialFrame.Location = New System.Drawing.Point(11, 238)
        Me.JDialFrame.Name = "JDialFrame"
        Me.JDialFrame.Size = New System.Drawing.Size(425, 98)
        Me.JDialFrame.TabIndex = 2
        Me.JDialFrame.TabStop = False
        Me.JDialFrame.Text = "ジョグダイヤル設定"
        '
        'ExtJdialLabel_1
        '
        Me.ExtJdialLabel_1.AutoSize = True
        Me.ExtJdialLabel_1.Location = New System.Drawing.Point(267, 69)
        Me.ExtJdialLabel_1.Name = "ExtJdialLabel_1"
        Me.ExtJdialLabel_1.Size = New System.Drawing.Size(34, 12)
        Me.ExtJdialLabel_1.TabIndex = 3
        Me.ExtJdialLabel_1.Text = "パルス"
        '
        'ExtJDialPulse
        '
        Me.ExtJDialPulse.Location = New System.Drawing.Point(209, 66)
        Me.ExtJDialPulse.Name = "ExtJDialPulse"
        Me.ExtJDialPulse.Size = New System.Drawing.Size(52, 19)
        Me.ExtJDialPulse.TabIndex = 2
        Me.ExtJDialPulse.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ExtJdialLabel_0
        '
        Me.ExtJdialLabel_0.AutoSize = True
        Me.ExtJdialLabel_0.Location = New System.Drawing.Point(81, 69)
        Me.ExtJdialLabel_0.Name = "ExtJdialLabel_0"
        Me.ExtJdialLabel_0.Size = New System.Drawing.Size(109, 12)
        Me.ExtJdialLabel_0.TabIndex = 1
        Me.ExtJdialLabel_0.Text = "ジョグダイヤルパルス数"
        '
        'ExtJDialCheck
        '
        Me.ExtJDialCheck.AutoSize = True
        Me.ExtJDialCheck.Location = New System.Drawing.Point(27, 37)
        Me.ExtJDialCheck.Name = "ExtJDialCheck"
        Me.ExtJDialCheck.Size = New System.Drawing.Size(163, 16)
        Me.ExtJDialCheck.TabIndex = 0
        Me.ExtJDialCheck.Text = "外部ジョグダイヤルを使用する"
        Me.ExtJDialCheck.UseVisualStyleBackColor = True
        '
        'ExtLSFrame
        '
        Me.ExtLSFrame.Controls.Add(Me.ExtLSCheck_1)
        Me.ExtLSFrame.Controls.Add(Me.ExtLSCheck_0)
        Me.ExtLSFrame.Location = New System.Drawing.Point(11, 127)
        Me.ExtLSFrame.Name = "ExtLSFrame"
        Me.ExtLSFrame.Size = New System.Drawing.Size(426, 95)
        Me.ExtLSFrame.TabIndex = 1
        Me.ExtLSFrame.TabStop = False
        Me.ExtLSFrame.Text = "拡張リミットセンサ設定"
        '
        'ExtLSCheck_1
        '
        Me.ExtLSCheck_1.AutoSize = True
        Me.ExtLSCheck_1.Location = New System.Drawing.Point(27, 63)
        Me.ExtLSCheck_1.Name = "ExtLSCheck_1"
        Me.ExtLSCheck_1.Size = New System.Drawing.Size(79, 16)
        Me.ExtLSCheck_1.TabIndex = 1
        Me.ExtLSCheck_1.Text = "LS(-) 有効"
        Me.ExtLSCheck_1.UseVisualStyleBackColor = True
        '
        'ExtLSCheck_0
        '
        Me.ExtLSCheck_0.AutoSize = True
        Me.ExtLSCheck_0.Location = New System.Drawing.Point(27, 30)
        Me.ExtLSCheck_0.Name = "ExtLSCheck_0"
        Me.ExtLSCheck_0.Size = New System.Drawing.Size(79, 16)
        Me.ExtLSCheck_0.TabIndex = 0
        Me.ExtLSCheck_0.Text = "LS(+) 有効"
        Me.ExtLSCheck_0.UseVisualStyleBackColor = True
        '
        'PowerUpFrame
        '
        Me.PowerUpFrame.Controls.Add(Me.AutoPowerCheck)
        Me.PowerUpFrame.Controls.Add(Me.PowerUpCheck)
        Me.PowerUpFrame.Location = New System.Drawing.Point(11, 19)
        Me.PowerUpFrame.Name = "PowerUpFrame"
        Me.PowerUpFrame.Size = New System.Drawing.Size(427, 89)
        Me.PowerUpFrame.TabIndex = 0
        Me.PowerUpFrame.TabStop = False
        Me.PowerUpFrame.Text = "励磁動作設定"
        '
        'AutoPowerCheck
        '
        Me.AutoPowerCheck.AutoSize = True
        Me.AutoPowerCheck.Location = New System.Drawing.Point(27, 64)
        Me.AutoPowerCheck.Name = "AutoPowerCheck"
        Me.AutoPowerCheck.Size = New System.Drawing.Size(147, 16)
        Me.AutoPowerCheck.TabIndex = 1
        Me.AutoPowerCheck.Text = "励磁ONを自動的に行なう"
        Me.AutoPowerCheck.UseVisualStyleBackColor = True
        '
        'PowerUpCheck
        '
        Me.PowerUpCheck.AutoSize = True
        Me.PowerUpCheck.Location = New System.Drawing.Point(27, 36)
        Me.PowerUpCheck.Name = "PowerUpCheck"
        Me.PowerUpCheck.Size = New System.Drawing.Size(112, 16)
        Me.PowerUpCheck.TabIndex = 0
        Me.PowerUpCheck.Text = "起動時に励磁する"
        Me.PowerUpCheck.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuTools, Me.mnuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(698, 26)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileOpen, Me.mnuFileClose, Me.ToolStripMenuItem1, Me.mnuFileSave, Me.mnuFileSaveAs, Me.ToolStripMenuItem3, Me.mnuFileExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(44, 22)
        Me.mnuFile.Text = "ﾌｧｲﾙ"
        '
        'mnuFileOpen
        '
        Me.mnuFileOpen.Name = "mnuFileOpen"
        Me.mnuFileOpen.Size = New System.Drawing.Size(190, 22)
        Me.mnuFileOpen.Text = "開く(&O)"
        '
        'mnuFileClose
        '
        Me.mnuFileClose.Name = "mnuFileClose"
        Me.mnuFileClose.Size = New System.Drawing.Size(190, 22)
        Me.mnuFileClose.Text = "閉じる(&C)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(187, 6)
        '
        'mnuFileSave
        '
        Me.mnuFileSave.Name = "mnuFileSave"
        Me.mnuFileSave.Size = New System.Drawing.Size(190, 22)
        Me.mnuFileSave.Text = "上書き保存(&A)"
        '
        'mnuFileSaveAs
        '
        Me.mnuFileSaveAs.Name = "mnuFileSaveAs"
        Me.mnuFileSaveAs.Size = New System.Drawing.Size(190, 22)
        Me.mnuFileSaveAs.Text = "名前を付けて保存(&S)"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(187, 6)
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.Size = New System.Drawing.Size(190, 22)
        Me.mnuFileExit.Text = "終了(&X)"
        '
        'mnuTools
        '
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuToolsOptions})
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Size = New System.Drawing.Size(38, 22)
        Me.mnuTools.Text = "ﾂｰﾙ"
        '
        'mnuToolsOptions
        '
        Me.mnuToolsOptions.Name = "mnuToolsOptions"
        Me.mnuToolsOptions.Size = New System.Drawing.Size(130, 22)
        Me.mnuToolsOptions.Text = "ｵﾌﾟｼｮﾝ(&T)"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 22)
        Me.mnuHelp.Text = "ﾍﾙﾌﾟ"
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        Me.mnuHelpAbout.Size = New System.Drawing.Size(160, 22)
        Me.mnuHelpAbout.Text = "ﾊﾞｰｼﾞｮﾝ情報(&V)"
        '
        'CmdInit
        '
        Me.CmdInit.Location = New System.Drawing.Point(105, 398)
        Me.CmdInit.Name = "CmdInit"
        Me.CmdInit.Size = New System.Drawing.Size(110, 28)
        Me.CmdInit.TabIndex = 3
        Me.CmdInit.Text = "設定値初期化"
        Me.CmdInit.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 454)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(698, 22)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(698, 476)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.CmdInit)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.InfoFrame)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GSC-01"
        Me.InfoFrame.ResumeLayout(False)
        Me.InfoFrame.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.MotorFrame.ResumeLayout(False)
        Me.MotorFrame.PerformLayout()
        Me.OrgFrame.ResumeLayout(False)
        Me.OrgFrame.PerformLayout()
        Me.RunFrame.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.EmgStopFrame.ResumeLayout(False)
        Me.EmgStopFrame.PerformLayout()
        Me.LSSetupFrame.ResumeLayout(False)
        Me.LSFrame_1.ResumeLayout(False)
        Me.LSFrame_1.PerformLayout()
        Me.LSFrame_0.ResumeLayout(False)
        Me.LSFrame_0.PerformLayout()
        Me.JogFrame.ResumeLayout(False)
        Me.JogFrame.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.DefJOGSpeedFrame.ResumeLayout(False)
        Me.DefJOGSpeedFrame.PerformLayout()
        Me.DefORGSpeedFrame.ResumeLayout(False)
        Me.DefORGSpeedFrame.PerformLayout()
        Me.DefSpeedFrame.ResumeLayout(False)
        Me.DefSpeedFrame.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.ComFlowFrame.ResumeLayout(False)
        Me.ComFlowFrame.PerformLayout()
        Me.ComSpeedFrame.ResumeLayout(False)
        Me.ComSpeedFrame.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.JDialFrame.ResumeLayout(False)
        Me.JDialFrame.PerformLayout()
        Me.ExtLSFrame.ResumeLayout(False)
        Me.ExtLSFrame.PerformLayout()
        Me.PowerUpFrame.ResumeLayout(False)
        Me.PowerUpFrame.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
