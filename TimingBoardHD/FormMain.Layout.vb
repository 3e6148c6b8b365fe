Option Strict On
Option Explicit On

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        TimerUpdate = New System.Windows.Forms.Timer(Me.components)
        GroupBoxTitle = New System.Windows.Forms.GroupBox()
        ContextMenuStripConfig = New System.Windows.Forms.ContextMenuStrip(Me.components)
        ConfigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        LabelTime = New System.Windows.Forms.Label()
        LabelClassName = New System.Windows.Forms.Label()
        TimerTime = New System.Windows.Forms.Timer(Me.components)
        LabelName = New System.Windows.Forms.Label()
        LabelLap = New System.Windows.Forms.Label()
        LabelBestLap = New System.Windows.Forms.Label()
        LabelBestC3Lap = New System.Windows.Forms.Label()
        PictureBoxBar = New System.Windows.Forms.PictureBox()
        LabelName2 = New System.Windows.Forms.Label()
        LabelLap2 = New System.Windows.Forms.Label()
        LabelLastLapTime2 = New System.Windows.Forms.Label()
        LabelBestLap2 = New System.Windows.Forms.Label()
        LabelBestLap1 = New System.Windows.Forms.Label()
        LabelLastLapTime1 = New System.Windows.Forms.Label()
        LabelLap1 = New System.Windows.Forms.Label()
        LabelName1 = New System.Windows.Forms.Label()
        LabelBestLap3 = New System.Windows.Forms.Label()
        LabelLastLapTime3 = New System.Windows.Forms.Label()
        LabelLap3 = New System.Windows.Forms.Label()
        LabelName3 = New System.Windows.Forms.Label()
        LabelBestLap4 = New System.Windows.Forms.Label()
        LabelLastLapTime4 = New System.Windows.Forms.Label()
        LabelLap4 = New System.Windows.Forms.Label()
        LabelName4 = New System.Windows.Forms.Label()
        LabelBestLap5 = New System.Windows.Forms.Label()
        LabelLastLapTime5 = New System.Windows.Forms.Label()
        LabelLap5 = New System.Windows.Forms.Label()
        LabelName5 = New System.Windows.Forms.Label()
        LabelBestLap6 = New System.Windows.Forms.Label()
        LabelLastLapTime6 = New System.Windows.Forms.Label()
        LabelLap6 = New System.Windows.Forms.Label()
        LabelName6 = New System.Windows.Forms.Label()
        LabelBestLap7 = New System.Windows.Forms.Label()
        LabelLastLapTime7 = New System.Windows.Forms.Label()
        LabelLap7 = New System.Windows.Forms.Label()
        LabelName7 = New System.Windows.Forms.Label()
        LabelBestLap8 = New System.Windows.Forms.Label()
        LabelLastLapTime8 = New System.Windows.Forms.Label()
        LabelLap8 = New System.Windows.Forms.Label()
        LabelName8 = New System.Windows.Forms.Label()
        LabelBestLap9 = New System.Windows.Forms.Label()
        LabelLastLapTime9 = New System.Windows.Forms.Label()
        LabelLap9 = New System.Windows.Forms.Label()
        LabelName9 = New System.Windows.Forms.Label()
        LabelBestLap10 = New System.Windows.Forms.Label()
        LabelLastLapTime10 = New System.Windows.Forms.Label()
        LabelLap10 = New System.Windows.Forms.Label()
        LabelName10 = New System.Windows.Forms.Label()
        LabelPos10 = New System.Windows.Forms.Label()
        LabelPos9 = New System.Windows.Forms.Label()
        LabelPos8 = New System.Windows.Forms.Label()
        LabelPos7 = New System.Windows.Forms.Label()
        LabelPos6 = New System.Windows.Forms.Label()
        LabelPos5 = New System.Windows.Forms.Label()
        LabelPos4 = New System.Windows.Forms.Label()
        LabelPos3 = New System.Windows.Forms.Label()
        LabelPos1 = New System.Windows.Forms.Label()
        LabelPos2 = New System.Windows.Forms.Label()
        LabelPos = New System.Windows.Forms.Label()
        LabelTeam10 = New System.Windows.Forms.Label()
        LabelTeam9 = New System.Windows.Forms.Label()
        LabelTeam8 = New System.Windows.Forms.Label()
        LabelTeam7 = New System.Windows.Forms.Label()
        LabelTeam6 = New System.Windows.Forms.Label()
        LabelTeam5 = New System.Windows.Forms.Label()
        LabelTeam4 = New System.Windows.Forms.Label()
        LabelTeam3 = New System.Windows.Forms.Label()
        LabelTeam1 = New System.Windows.Forms.Label()
        LabelTeam2 = New System.Windows.Forms.Label()
        LabelTeam = New System.Windows.Forms.Label()
        PanelL03 = New System.Windows.Forms.Panel()
        LabelClass3 = New System.Windows.Forms.Label()
        PanelL07 = New System.Windows.Forms.Panel()
        LabelClass5 = New System.Windows.Forms.Label()
        PanelL09 = New System.Windows.Forms.Panel()
        LabelClass7 = New System.Windows.Forms.Label()
        PanelL11 = New System.Windows.Forms.Panel()
        LabelClass9 = New System.Windows.Forms.Label()
        LabelClass = New System.Windows.Forms.Label()
        LabelClass4 = New System.Windows.Forms.Label()
        LabelClass6 = New System.Windows.Forms.Label()
        LabelClass8 = New System.Windows.Forms.Label()
        LabelClass10 = New System.Windows.Forms.Label()
        LabelClass2 = New System.Windows.Forms.Label()
        LabelPos20 = New System.Windows.Forms.Label()
        LabelPos19 = New System.Windows.Forms.Label()
        LabelPos18 = New System.Windows.Forms.Label()
        LabelPos17 = New System.Windows.Forms.Label()
        LabelPos16 = New System.Windows.Forms.Label()
        LabelPos15 = New System.Windows.Forms.Label()
        LabelPos14 = New System.Windows.Forms.Label()
        LabelPos13 = New System.Windows.Forms.Label()
        LabelPos11 = New System.Windows.Forms.Label()
        LabelPos12 = New System.Windows.Forms.Label()
        PanelL13 = New System.Windows.Forms.Panel()
        LabelName11 = New System.Windows.Forms.Label()
        LabelBestLap11 = New System.Windows.Forms.Label()
        LabelLastLapTime11 = New System.Windows.Forms.Label()
        LabelLap11 = New System.Windows.Forms.Label()
        LabelClass11 = New System.Windows.Forms.Label()
        LabelTeam11 = New System.Windows.Forms.Label()
        PanelL14 = New System.Windows.Forms.Panel()
        LabelName13 = New System.Windows.Forms.Label()
        LabelBestLap13 = New System.Windows.Forms.Label()
        LabelLastLapTime13 = New System.Windows.Forms.Label()
        LabelLap13 = New System.Windows.Forms.Label()
        LabelClass13 = New System.Windows.Forms.Label()
        LabelTeam13 = New System.Windows.Forms.Label()
        PanelL15 = New System.Windows.Forms.Panel()
        LabelName15 = New System.Windows.Forms.Label()
        LabelBestLap15 = New System.Windows.Forms.Label()
        LabelLastLapTime15 = New System.Windows.Forms.Label()
        LabelLap15 = New System.Windows.Forms.Label()
        LabelClass15 = New System.Windows.Forms.Label()
        LabelTeam15 = New System.Windows.Forms.Label()
        PanelL17 = New System.Windows.Forms.Panel()
        LabelName17 = New System.Windows.Forms.Label()
        LabelBestLap17 = New System.Windows.Forms.Label()
        LabelLastLapTime17 = New System.Windows.Forms.Label()
        LabelLap17 = New System.Windows.Forms.Label()
        LabelClass17 = New System.Windows.Forms.Label()
        LabelTeam17 = New System.Windows.Forms.Label()
        PanelL19 = New System.Windows.Forms.Panel()
        LabelName19 = New System.Windows.Forms.Label()
        LabelBestLap19 = New System.Windows.Forms.Label()
        LabelLastLapTime19 = New System.Windows.Forms.Label()
        LabelLap19 = New System.Windows.Forms.Label()
        LabelClass19 = New System.Windows.Forms.Label()
        LabelTeam19 = New System.Windows.Forms.Label()
        LabelClass1 = New System.Windows.Forms.Label()
        PanelL01 = New System.Windows.Forms.Panel()
        LabelName12 = New System.Windows.Forms.Label()
        LabelName14 = New System.Windows.Forms.Label()
        LabelName16 = New System.Windows.Forms.Label()
        LabelName18 = New System.Windows.Forms.Label()
        LabelName20 = New System.Windows.Forms.Label()
        LabelTeam12 = New System.Windows.Forms.Label()
        LabelTeam14 = New System.Windows.Forms.Label()
        LabelTeam16 = New System.Windows.Forms.Label()
        LabelTeam18 = New System.Windows.Forms.Label()
        LabelTeam20 = New System.Windows.Forms.Label()
        LabelClass12 = New System.Windows.Forms.Label()
        LabelClass14 = New System.Windows.Forms.Label()
        LabelClass16 = New System.Windows.Forms.Label()
        LabelClass18 = New System.Windows.Forms.Label()
        LabelClass20 = New System.Windows.Forms.Label()
        LabelBestLap12 = New System.Windows.Forms.Label()
        LabelLastLapTime12 = New System.Windows.Forms.Label()
        LabelLap12 = New System.Windows.Forms.Label()
        LabelBestLap14 = New System.Windows.Forms.Label()
        LabelLastLapTime14 = New System.Windows.Forms.Label()
        LabelLap14 = New System.Windows.Forms.Label()
        LabelBestLap16 = New System.Windows.Forms.Label()
        LabelLastLapTime16 = New System.Windows.Forms.Label()
        LabelLap16 = New System.Windows.Forms.Label()
        LabelBestLap18 = New System.Windows.Forms.Label()
        LabelLastLapTime18 = New System.Windows.Forms.Label()
        LabelLap18 = New System.Windows.Forms.Label()
        LabelBestLap20 = New System.Windows.Forms.Label()
        LabelLastLapTime20 = New System.Windows.Forms.Label()
        LabelLap20 = New System.Windows.Forms.Label()
        GroupBoxTitle.SuspendLayout()
        ContextMenuStripConfig.SuspendLayout()
        CType(PictureBoxBar, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelL03.SuspendLayout()
        PanelL07.SuspendLayout()
        PanelL09.SuspendLayout()
        PanelL11.SuspendLayout()
        PanelL13.SuspendLayout()
        PanelL14.SuspendLayout()
        PanelL15.SuspendLayout()
        PanelL17.SuspendLayout()
        PanelL19.SuspendLayout()
        PanelL01.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimerUpdate
        '
        TimerUpdate.Enabled = True
        TimerUpdate.Interval = 1000
        '
        'GroupBoxTitle
        '
        GroupBoxTitle.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        GroupBoxTitle.ContextMenuStrip = ContextMenuStripConfig
        GroupBoxTitle.Controls.Add(LabelTime)
        GroupBoxTitle.Controls.Add(LabelClassName)
        GroupBoxTitle.Font = New System.Drawing.Font("Meiryo UI", 24.0!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        GroupBoxTitle.ForeColor = Color.White
        GroupBoxTitle.Location = New Point(12, 11)
        GroupBoxTitle.Name = "GroupBoxTitle"
        GroupBoxTitle.Size = New System.Drawing.Size(1326, 118)
        GroupBoxTitle.TabIndex = 69
        GroupBoxTitle.TabStop = False
        GroupBoxTitle.Text = "jdoe's Practice"
        '
        'ContextMenuStripConfig
        '
        ContextMenuStripConfig.Items.AddRange(New System.Windows.Forms.ToolStripItem() {ConfigToolStripMenuItem})
        ContextMenuStripConfig.Name = "ContextMenuStripConfig"
        ContextMenuStripConfig.Size = New System.Drawing.Size(113, 26)
        '
        'ConfigToolStripMenuItem
        '
        ConfigToolStripMenuItem.Name = "ConfigToolStripMenuItem"
        ConfigToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        ConfigToolStripMenuItem.Text = "Config"
        '
        'LabelTime
        '
        LabelTime.AutoEllipsis = True
        LabelTime.AutoSize = True
        LabelTime.Font = New System.Drawing.Font("Meiryo UI", 27.75!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        LabelTime.Location = New Point(6, 54)
        LabelTime.Name = "LabelTime"
        LabelTime.Size = New System.Drawing.Size(200, 47)
        LabelTime.TabIndex = 70
        LabelTime.Text = "00:00:00"
        LabelTime.TextAlign = ContentAlignment.MiddleLeft
        '
        'LabelClassName
        '
        LabelClassName.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelClassName.AutoEllipsis = True
        LabelClassName.Font = New System.Drawing.Font("Meiryo UI", 27.75!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        LabelClassName.Location = New Point(952, 44)
        LabelClassName.Name = "LabelClassName"
        LabelClassName.Size = New System.Drawing.Size(368, 67)
        LabelClassName.TabIndex = 69
        LabelClassName.Text = "Class Name hoge"
        LabelClassName.TextAlign = ContentAlignment.MiddleRight
        '
        'TimerTime
        '
        TimerTime.Enabled = True
        TimerTime.Interval = 500
        '
        'LabelName
        '
        LabelName.AutoEllipsis = True
        LabelName.BackColor = Color.Black
        LabelName.Font = New System.Drawing.Font("Meiryo UI", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        LabelName.ForeColor = Color.White
        LabelName.Location = New Point(104, 139)
        LabelName.Name = "LabelName"
        LabelName.Size = New System.Drawing.Size(344, 20)
        LabelName.TabIndex = 70
        LabelName.Text = "Name"
        LabelName.TextAlign = ContentAlignment.MiddleCenter
        '
        'LabelLap
        '
        LabelLap.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLap.BackColor = Color.Black
        LabelLap.Font = New System.Drawing.Font("Meiryo UI", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        LabelLap.ForeColor = Color.White
        LabelLap.Location = New Point(982, 139)
        LabelLap.Name = "LabelLap"
        LabelLap.Size = New System.Drawing.Size(84, 20)
        LabelLap.TabIndex = 71
        LabelLap.Text = "Laps"
        LabelLap.TextAlign = ContentAlignment.MiddleCenter
        '
        'LabelBestLap
        '
        LabelBestLap.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelBestLap.BackColor = Color.Black
        LabelBestLap.Font = New System.Drawing.Font("Meiryo UI", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        LabelBestLap.ForeColor = Color.White
        LabelBestLap.Location = New Point(1078, 139)
        LabelBestLap.Name = "LabelBestLap"
        LabelBestLap.Size = New System.Drawing.Size(127, 20)
        LabelBestLap.TabIndex = 73
        LabelBestLap.Text = "Best Lap"
        LabelBestLap.TextAlign = ContentAlignment.MiddleCenter
        '
        'LabelBestC3Lap
        '
        LabelBestC3Lap.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelBestC3Lap.BackColor = Color.Black
        LabelBestC3Lap.Font = New System.Drawing.Font("Meiryo UI", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        LabelBestC3Lap.ForeColor = Color.White
        LabelBestC3Lap.Location = New Point(1211, 139)
        LabelBestC3Lap.Name = "LabelBestC3Lap"
        LabelBestC3Lap.Size = New System.Drawing.Size(118, 20)
        LabelBestC3Lap.TabIndex = 74
        LabelBestC3Lap.Text = "Best Lap C3"
        LabelBestC3Lap.TextAlign = ContentAlignment.MiddleCenter
        '
        'PictureBoxBar
        '
        PictureBoxBar.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        PictureBoxBar.Location = New Point(4, 849)
        PictureBoxBar.Name = "PictureBoxBar"
        PictureBoxBar.Size = New System.Drawing.Size(1353, 160)
        PictureBoxBar.TabIndex = 76
        PictureBoxBar.TabStop = False
        '
        'LabelName2
        '
        LabelName2.AutoEllipsis = True
        LabelName2.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelName2.ForeColor = Color.White
        LabelName2.Location = New Point(98, 199)
        LabelName2.Name = "LabelName2"
        LabelName2.Size = New System.Drawing.Size(350, 35)
        LabelName2.TabIndex = 78
        LabelName2.Text = "Name HOGE Hoge"
        '
        'LabelLap2
        '
        LabelLap2.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLap2.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLap2.ForeColor = Color.White
        LabelLap2.Location = New Point(976, 199)
        LabelLap2.Name = "LabelLap2"
        LabelLap2.Size = New System.Drawing.Size(90, 35)
        LabelLap2.TabIndex = 79
        LabelLap2.Text = "000L"
        LabelLap2.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLastLapTime2
        '
        LabelLastLapTime2.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLastLapTime2.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLastLapTime2.ForeColor = Color.White
        LabelLastLapTime2.Location = New Point(1072, 199)
        LabelLastLapTime2.Name = "LabelLastLapTime2"
        LabelLastLapTime2.Size = New System.Drawing.Size(133, 35)
        LabelLastLapTime2.TabIndex = 81
        LabelLastLapTime2.Text = "999.999"
        LabelLastLapTime2.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelBestLap2
        '
        LabelBestLap2.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelBestLap2.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelBestLap2.ForeColor = Color.White
        LabelBestLap2.Location = New Point(1208, 199)
        LabelBestLap2.Name = "LabelBestLap2"
        LabelBestLap2.Size = New System.Drawing.Size(133, 35)
        LabelBestLap2.TabIndex = 82
        LabelBestLap2.Text = "999.999"
        LabelBestLap2.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelBestLap1
        '
        LabelBestLap1.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelBestLap1.BackColor = Color.FromArgb(32, 32, 32)
        LabelBestLap1.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelBestLap1.ForeColor = Color.White
        LabelBestLap1.Location = New Point(1208, 164)
        LabelBestLap1.Name = "LabelBestLap1"
        LabelBestLap1.Size = New System.Drawing.Size(133, 35)
        LabelBestLap1.TabIndex = 88
        LabelBestLap1.Text = "999.999"
        LabelBestLap1.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLastLapTime1
        '
        LabelLastLapTime1.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLastLapTime1.BackColor = Color.FromArgb(32, 32, 32)
        LabelLastLapTime1.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLastLapTime1.ForeColor = Color.White
        LabelLastLapTime1.Location = New Point(1072, 164)
        LabelLastLapTime1.Name = "LabelLastLapTime1"
        LabelLastLapTime1.Size = New System.Drawing.Size(133, 35)
        LabelLastLapTime1.TabIndex = 87
        LabelLastLapTime1.Text = "999.999"
        LabelLastLapTime1.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLap1
        '
        LabelLap1.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLap1.BackColor = Color.FromArgb(32, 32, 32)
        LabelLap1.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLap1.ForeColor = Color.White
        LabelLap1.Location = New Point(976, 164)
        LabelLap1.Name = "LabelLap1"
        LabelLap1.Size = New System.Drawing.Size(90, 35)
        LabelLap1.TabIndex = 85
        LabelLap1.Text = "000L"
        LabelLap1.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelName1
        '
        LabelName1.AutoEllipsis = True
        LabelName1.BackColor = Color.FromArgb(32, 32, 32)
        LabelName1.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelName1.ForeColor = Color.White
        LabelName1.Location = New Point(98, 164)
        LabelName1.Name = "LabelName1"
        LabelName1.Size = New System.Drawing.Size(350, 35)
        LabelName1.TabIndex = 84
        LabelName1.Text = "Name HOGE Hoge"
        '
        'LabelBestLap3
        '
        LabelBestLap3.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelBestLap3.BackColor = Color.FromArgb(32, 32, 32)
        LabelBestLap3.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelBestLap3.ForeColor = Color.White
        LabelBestLap3.Location = New Point(1208, 234)
        LabelBestLap3.Name = "LabelBestLap3"
        LabelBestLap3.Size = New System.Drawing.Size(133, 35)
        LabelBestLap3.TabIndex = 94
        LabelBestLap3.Text = "999.999"
        LabelBestLap3.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLastLapTime3
        '
        LabelLastLapTime3.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLastLapTime3.BackColor = Color.FromArgb(32, 32, 32)
        LabelLastLapTime3.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLastLapTime3.ForeColor = Color.White
        LabelLastLapTime3.Location = New Point(1072, 234)
        LabelLastLapTime3.Name = "LabelLastLapTime3"
        LabelLastLapTime3.Size = New System.Drawing.Size(133, 35)
        LabelLastLapTime3.TabIndex = 93
        LabelLastLapTime3.Text = "999.999"
        LabelLastLapTime3.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLap3
        '
        LabelLap3.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLap3.BackColor = Color.FromArgb(32, 32, 32)
        LabelLap3.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLap3.ForeColor = Color.White
        LabelLap3.Location = New Point(976, 234)
        LabelLap3.Name = "LabelLap3"
        LabelLap3.Size = New System.Drawing.Size(90, 35)
        LabelLap3.TabIndex = 91
        LabelLap3.Text = "000L"
        LabelLap3.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelName3
        '
        LabelName3.AutoEllipsis = True
        LabelName3.BackColor = Color.FromArgb(32, 32, 32)
        LabelName3.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelName3.ForeColor = Color.White
        LabelName3.Location = New Point(98, 234)
        LabelName3.Name = "LabelName3"
        LabelName3.Size = New System.Drawing.Size(350, 35)
        LabelName3.TabIndex = 90
        LabelName3.Text = "Name HOGE Hoge"
        '
        'LabelBestLap4
        '
        LabelBestLap4.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelBestLap4.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelBestLap4.ForeColor = Color.White
        LabelBestLap4.Location = New Point(1208, 269)
        LabelBestLap4.Name = "LabelBestLap4"
        LabelBestLap4.Size = New System.Drawing.Size(133, 35)
        LabelBestLap4.TabIndex = 100
        LabelBestLap4.Text = "999.999"
        LabelBestLap4.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLastLapTime4
        '
        LabelLastLapTime4.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLastLapTime4.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLastLapTime4.ForeColor = Color.White
        LabelLastLapTime4.Location = New Point(1072, 269)
        LabelLastLapTime4.Name = "LabelLastLapTime4"
        LabelLastLapTime4.Size = New System.Drawing.Size(133, 35)
        LabelLastLapTime4.TabIndex = 99
        LabelLastLapTime4.Text = "999.999"
        LabelLastLapTime4.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLap4
        '
        LabelLap4.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLap4.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLap4.ForeColor = Color.White
        LabelLap4.Location = New Point(976, 269)
        LabelLap4.Name = "LabelLap4"
        LabelLap4.Size = New System.Drawing.Size(90, 35)
        LabelLap4.TabIndex = 97
        LabelLap4.Text = "000L"
        LabelLap4.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelName4
        '
        LabelName4.AutoEllipsis = True
        LabelName4.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelName4.ForeColor = Color.White
        LabelName4.Location = New Point(98, 269)
        LabelName4.Name = "LabelName4"
        LabelName4.Size = New System.Drawing.Size(350, 35)
        LabelName4.TabIndex = 96
        LabelName4.Text = "Name HOGE Hoge"
        '
        'LabelBestLap5
        '
        LabelBestLap5.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelBestLap5.BackColor = Color.FromArgb(32, 32, 32)
        LabelBestLap5.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelBestLap5.ForeColor = Color.White
        LabelBestLap5.Location = New Point(1208, 304)
        LabelBestLap5.Name = "LabelBestLap5"
        LabelBestLap5.Size = New System.Drawing.Size(133, 35)
        LabelBestLap5.TabIndex = 106
        LabelBestLap5.Text = "999.999"
        LabelBestLap5.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLastLapTime5
        '
        LabelLastLapTime5.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLastLapTime5.BackColor = Color.FromArgb(32, 32, 32)
        LabelLastLapTime5.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLastLapTime5.ForeColor = Color.White
        LabelLastLapTime5.Location = New Point(1072, 304)
        LabelLastLapTime5.Name = "LabelLastLapTime5"
        LabelLastLapTime5.Size = New System.Drawing.Size(133, 35)
        LabelLastLapTime5.TabIndex = 105
        LabelLastLapTime5.Text = "999.999"
        LabelLastLapTime5.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLap5
        '
        LabelLap5.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLap5.BackColor = Color.FromArgb(32, 32, 32)
        LabelLap5.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLap5.ForeColor = Color.White
        LabelLap5.Location = New Point(976, 304)
        LabelLap5.Name = "LabelLap5"
        LabelLap5.Size = New System.Drawing.Size(90, 35)
        LabelLap5.TabIndex = 103
        LabelLap5.Text = "000L"
        LabelLap5.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelName5
        '
        LabelName5.AutoEllipsis = True
        LabelName5.BackColor = Color.FromArgb(32, 32, 32)
        LabelName5.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelName5.ForeColor = Color.White
        LabelName5.Location = New Point(98, 304)
        LabelName5.Name = "LabelName5"
        LabelName5.Size = New System.Drawing.Size(350, 35)
        LabelName5.TabIndex = 102
        LabelName5.Text = "Name HOGE Hoge"
        '
        'LabelBestLap6
        '
        LabelBestLap6.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelBestLap6.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelBestLap6.ForeColor = Color.White
        LabelBestLap6.Location = New Point(1208, 339)
        LabelBestLap6.Name = "LabelBestLap6"
        LabelBestLap6.Size = New System.Drawing.Size(133, 35)
        LabelBestLap6.TabIndex = 112
        LabelBestLap6.Text = "999.999"
        LabelBestLap6.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLastLapTime6
        '
        LabelLastLapTime6.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLastLapTime6.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLastLapTime6.ForeColor = Color.White
        LabelLastLapTime6.Location = New Point(1072, 339)
        LabelLastLapTime6.Name = "LabelLastLapTime6"
        LabelLastLapTime6.Size = New System.Drawing.Size(133, 35)
        LabelLastLapTime6.TabIndex = 111
        LabelLastLapTime6.Text = "999.999"
        LabelLastLapTime6.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLap6
        '
        LabelLap6.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLap6.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLap6.ForeColor = Color.White
        LabelLap6.Location = New Point(976, 339)
        LabelLap6.Name = "LabelLap6"
        LabelLap6.Size = New System.Drawing.Size(90, 35)
        LabelLap6.TabIndex = 109
        LabelLap6.Text = "000L"
        LabelLap6.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelName6
        '
        LabelName6.AutoEllipsis = True
        LabelName6.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelName6.ForeColor = Color.White
        LabelName6.Location = New Point(98, 339)
        LabelName6.Name = "LabelName6"
        LabelName6.Size = New System.Drawing.Size(350, 35)
        LabelName6.TabIndex = 108
        LabelName6.Text = "Name HOGE Hoge"
        '
        'LabelBestLap7
        '
        LabelBestLap7.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelBestLap7.BackColor = Color.FromArgb(32, 32, 32)
        LabelBestLap7.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelBestLap7.ForeColor = Color.White
        LabelBestLap7.Location = New Point(1208, 374)
        LabelBestLap7.Name = "LabelBestLap7"
        LabelBestLap7.Size = New System.Drawing.Size(133, 35)
        LabelBestLap7.TabIndex = 118
        LabelBestLap7.Text = "999.999"
        LabelBestLap7.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLastLapTime7
        '
        LabelLastLapTime7.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLastLapTime7.BackColor = Color.FromArgb(32, 32, 32)
        LabelLastLapTime7.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLastLapTime7.ForeColor = Color.White
        LabelLastLapTime7.Location = New Point(1072, 374)
        LabelLastLapTime7.Name = "LabelLastLapTime7"
        LabelLastLapTime7.Size = New System.Drawing.Size(133, 35)
        LabelLastLapTime7.TabIndex = 117
        LabelLastLapTime7.Text = "999.999"
        LabelLastLapTime7.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLap7
        '
        LabelLap7.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLap7.BackColor = Color.FromArgb(32, 32, 32)
        LabelLap7.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLap7.ForeColor = Color.White
        LabelLap7.Location = New Point(976, 374)
        LabelLap7.Name = "LabelLap7"
        LabelLap7.Size = New System.Drawing.Size(90, 35)
        LabelLap7.TabIndex = 115
        LabelLap7.Text = "000L"
        LabelLap7.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelName7
        '
        LabelName7.AutoEllipsis = True
        LabelName7.BackColor = Color.FromArgb(32, 32, 32)
        LabelName7.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelName7.ForeColor = Color.White
        LabelName7.Location = New Point(98, 374)
        LabelName7.Name = "LabelName7"
        LabelName7.Size = New System.Drawing.Size(350, 35)
        LabelName7.TabIndex = 114
        LabelName7.Text = "Name HOGE Hoge"
        '
        'LabelBestLap8
        '
        LabelBestLap8.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelBestLap8.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelBestLap8.ForeColor = Color.White
        LabelBestLap8.Location = New Point(1208, 409)
        LabelBestLap8.Name = "LabelBestLap8"
        LabelBestLap8.Size = New System.Drawing.Size(133, 35)
        LabelBestLap8.TabIndex = 124
        LabelBestLap8.Text = "999.999"
        LabelBestLap8.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLastLapTime8
        '
        LabelLastLapTime8.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLastLapTime8.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLastLapTime8.ForeColor = Color.White
        LabelLastLapTime8.Location = New Point(1072, 409)
        LabelLastLapTime8.Name = "LabelLastLapTime8"
        LabelLastLapTime8.Size = New System.Drawing.Size(133, 35)
        LabelLastLapTime8.TabIndex = 123
        LabelLastLapTime8.Text = "999.999"
        LabelLastLapTime8.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLap8
        '
        LabelLap8.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLap8.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLap8.ForeColor = Color.White
        LabelLap8.Location = New Point(976, 409)
        LabelLap8.Name = "LabelLap8"
        LabelLap8.Size = New System.Drawing.Size(90, 35)
        LabelLap8.TabIndex = 121
        LabelLap8.Text = "000L"
        LabelLap8.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelName8
        '
        LabelName8.AutoEllipsis = True
        LabelName8.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelName8.ForeColor = Color.White
        LabelName8.Location = New Point(98, 409)
        LabelName8.Name = "LabelName8"
        LabelName8.Size = New System.Drawing.Size(350, 35)
        LabelName8.TabIndex = 120
        LabelName8.Text = "Name HOGE Hoge"
        '
        'LabelBestLap9
        '
        LabelBestLap9.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelBestLap9.BackColor = Color.FromArgb(32, 32, 32)
        LabelBestLap9.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelBestLap9.ForeColor = Color.White
        LabelBestLap9.Location = New Point(1208, 444)
        LabelBestLap9.Name = "LabelBestLap9"
        LabelBestLap9.Size = New System.Drawing.Size(133, 35)
        LabelBestLap9.TabIndex = 130
        LabelBestLap9.Text = "999.999"
        LabelBestLap9.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLastLapTime9
        '
        LabelLastLapTime9.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLastLapTime9.BackColor = Color.FromArgb(32, 32, 32)
        LabelLastLapTime9.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLastLapTime9.ForeColor = Color.White
        LabelLastLapTime9.Location = New Point(1072, 444)
        LabelLastLapTime9.Name = "LabelLastLapTime9"
        LabelLastLapTime9.Size = New System.Drawing.Size(133, 35)
        LabelLastLapTime9.TabIndex = 129
        LabelLastLapTime9.Text = "999.999"
        LabelLastLapTime9.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLap9
        '
        LabelLap9.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLap9.BackColor = Color.FromArgb(32, 32, 32)
        LabelLap9.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLap9.ForeColor = Color.White
        LabelLap9.Location = New Point(976, 444)
        LabelLap9.Name = "LabelLap9"
        LabelLap9.Size = New System.Drawing.Size(90, 35)
        LabelLap9.TabIndex = 127
        LabelLap9.Text = "000L"
        LabelLap9.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelName9
        '
        LabelName9.AutoEllipsis = True
        LabelName9.BackColor = Color.FromArgb(32, 32, 32)
        LabelName9.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelName9.ForeColor = Color.White
        LabelName9.Location = New Point(98, 444)
        LabelName9.Name = "LabelName9"
        LabelName9.Size = New System.Drawing.Size(350, 35)
        LabelName9.TabIndex = 126
        LabelName9.Text = "Name HOGE Hoge"
        '
        'LabelBestLap10
        '
        LabelBestLap10.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelBestLap10.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelBestLap10.ForeColor = Color.White
        LabelBestLap10.Location = New Point(1208, 479)
        LabelBestLap10.Name = "LabelBestLap10"
        LabelBestLap10.Size = New System.Drawing.Size(133, 35)
        LabelBestLap10.TabIndex = 136
        LabelBestLap10.Text = "999.999"
        LabelBestLap10.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLastLapTime10
        '
        LabelLastLapTime10.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLastLapTime10.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLastLapTime10.ForeColor = Color.White
        LabelLastLapTime10.Location = New Point(1072, 479)
        LabelLastLapTime10.Name = "LabelLastLapTime10"
        LabelLastLapTime10.Size = New System.Drawing.Size(133, 35)
        LabelLastLapTime10.TabIndex = 135
        LabelLastLapTime10.Text = "999.999"
        LabelLastLapTime10.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLap10
        '
        LabelLap10.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLap10.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLap10.ForeColor = Color.White
        LabelLap10.Location = New Point(976, 479)
        LabelLap10.Name = "LabelLap10"
        LabelLap10.Size = New System.Drawing.Size(90, 35)
        LabelLap10.TabIndex = 133
        LabelLap10.Text = "000L"
        LabelLap10.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelName10
        '
        LabelName10.AutoEllipsis = True
        LabelName10.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelName10.ForeColor = Color.White
        LabelName10.Location = New Point(98, 479)
        LabelName10.Name = "LabelName10"
        LabelName10.Size = New System.Drawing.Size(350, 35)
        LabelName10.TabIndex = 132
        LabelName10.Text = "Name HOGE Hoge"
        '
        'LabelPos10
        '
        LabelPos10.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelPos10.ForeColor = Color.White
        LabelPos10.Location = New Point(16, 479)
        LabelPos10.Name = "LabelPos10"
        LabelPos10.Size = New System.Drawing.Size(76, 35)
        LabelPos10.TabIndex = 147
        LabelPos10.Text = "P00"
        LabelPos10.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelPos9
        '
        LabelPos9.BackColor = Color.FromArgb(32, 32, 32)
        LabelPos9.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelPos9.ForeColor = Color.White
        LabelPos9.Location = New Point(16, 444)
        LabelPos9.Name = "LabelPos9"
        LabelPos9.Size = New System.Drawing.Size(76, 35)
        LabelPos9.TabIndex = 146
        LabelPos9.Text = "P00"
        LabelPos9.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelPos8
        '
        LabelPos8.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelPos8.ForeColor = Color.White
        LabelPos8.Location = New Point(16, 409)
        LabelPos8.Name = "LabelPos8"
        LabelPos8.Size = New System.Drawing.Size(76, 35)
        LabelPos8.TabIndex = 145
        LabelPos8.Text = "P00"
        LabelPos8.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelPos7
        '
        LabelPos7.BackColor = Color.FromArgb(32, 32, 32)
        LabelPos7.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelPos7.ForeColor = Color.White
        LabelPos7.Location = New Point(16, 374)
        LabelPos7.Name = "LabelPos7"
        LabelPos7.Size = New System.Drawing.Size(76, 35)
        LabelPos7.TabIndex = 144
        LabelPos7.Text = "P00"
        LabelPos7.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelPos6
        '
        LabelPos6.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelPos6.ForeColor = Color.White
        LabelPos6.Location = New Point(16, 339)
        LabelPos6.Name = "LabelPos6"
        LabelPos6.Size = New System.Drawing.Size(76, 35)
        LabelPos6.TabIndex = 143
        LabelPos6.Text = "P00"
        LabelPos6.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelPos5
        '
        LabelPos5.BackColor = Color.FromArgb(32, 32, 32)
        LabelPos5.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelPos5.ForeColor = Color.White
        LabelPos5.Location = New Point(16, 304)
        LabelPos5.Name = "LabelPos5"
        LabelPos5.Size = New System.Drawing.Size(76, 35)
        LabelPos5.TabIndex = 142
        LabelPos5.Text = "P00"
        LabelPos5.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelPos4
        '
        LabelPos4.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelPos4.ForeColor = Color.White
        LabelPos4.Location = New Point(16, 269)
        LabelPos4.Name = "LabelPos4"
        LabelPos4.Size = New System.Drawing.Size(76, 35)
        LabelPos4.TabIndex = 141
        LabelPos4.Text = "P00"
        LabelPos4.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelPos3
        '
        LabelPos3.BackColor = Color.FromArgb(32, 32, 32)
        LabelPos3.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelPos3.ForeColor = Color.White
        LabelPos3.Location = New Point(16, 234)
        LabelPos3.Name = "LabelPos3"
        LabelPos3.Size = New System.Drawing.Size(76, 35)
        LabelPos3.TabIndex = 140
        LabelPos3.Text = "P00"
        LabelPos3.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelPos1
        '
        LabelPos1.BackColor = Color.FromArgb(32, 32, 32)
        LabelPos1.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelPos1.ForeColor = Color.White
        LabelPos1.Location = New Point(16, 164)
        LabelPos1.Name = "LabelPos1"
        LabelPos1.Size = New System.Drawing.Size(76, 35)
        LabelPos1.TabIndex = 139
        LabelPos1.Text = "P00"
        LabelPos1.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelPos2
        '
        LabelPos2.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelPos2.ForeColor = Color.White
        LabelPos2.Location = New Point(16, 199)
        LabelPos2.Name = "LabelPos2"
        LabelPos2.Size = New System.Drawing.Size(76, 35)
        LabelPos2.TabIndex = 138
        LabelPos2.Text = "P00"
        LabelPos2.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelPos
        '
        LabelPos.BackColor = Color.Black
        LabelPos.Font = New System.Drawing.Font("Meiryo UI", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        LabelPos.ForeColor = Color.White
        LabelPos.Location = New Point(22, 139)
        LabelPos.Name = "LabelPos"
        LabelPos.Size = New System.Drawing.Size(70, 20)
        LabelPos.TabIndex = 137
        LabelPos.Text = "Pos"
        LabelPos.TextAlign = ContentAlignment.MiddleCenter
        '
        'LabelTeam10
        '
        LabelTeam10.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LabelTeam10.AutoEllipsis = True
        LabelTeam10.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelTeam10.ForeColor = Color.White
        LabelTeam10.Location = New Point(454, 479)
        LabelTeam10.Name = "LabelTeam10"
        LabelTeam10.Size = New System.Drawing.Size(262, 35)
        LabelTeam10.TabIndex = 168
        LabelTeam10.Text = "Team hoge hoge"
        '
        'LabelTeam9
        '
        LabelTeam9.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LabelTeam9.AutoEllipsis = True
        LabelTeam9.BackColor = Color.FromArgb(32, 32, 32)
        LabelTeam9.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelTeam9.ForeColor = Color.White
        LabelTeam9.Location = New Point(454, 444)
        LabelTeam9.Name = "LabelTeam9"
        LabelTeam9.Size = New System.Drawing.Size(262, 35)
        LabelTeam9.TabIndex = 167
        LabelTeam9.Text = "Team hoge hoge"
        '
        'LabelTeam8
        '
        LabelTeam8.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LabelTeam8.AutoEllipsis = True
        LabelTeam8.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelTeam8.ForeColor = Color.White
        LabelTeam8.Location = New Point(454, 409)
        LabelTeam8.Name = "LabelTeam8"
        LabelTeam8.Size = New System.Drawing.Size(262, 35)
        LabelTeam8.TabIndex = 166
        LabelTeam8.Text = "Team hoge hoge"
        '
        'LabelTeam7
        '
        LabelTeam7.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LabelTeam7.AutoEllipsis = True
        LabelTeam7.BackColor = Color.FromArgb(32, 32, 32)
        LabelTeam7.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelTeam7.ForeColor = Color.White
        LabelTeam7.Location = New Point(454, 374)
        LabelTeam7.Name = "LabelTeam7"
        LabelTeam7.Size = New System.Drawing.Size(262, 35)
        LabelTeam7.TabIndex = 165
        LabelTeam7.Text = "Team hoge hoge"
        '
        'LabelTeam6
        '
        LabelTeam6.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LabelTeam6.AutoEllipsis = True
        LabelTeam6.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelTeam6.ForeColor = Color.White
        LabelTeam6.Location = New Point(454, 339)
        LabelTeam6.Name = "LabelTeam6"
        LabelTeam6.Size = New System.Drawing.Size(262, 35)
        LabelTeam6.TabIndex = 164
        LabelTeam6.Text = "Team hoge hoge"
        '
        'LabelTeam5
        '
        LabelTeam5.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LabelTeam5.AutoEllipsis = True
        LabelTeam5.BackColor = Color.FromArgb(32, 32, 32)
        LabelTeam5.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelTeam5.ForeColor = Color.White
        LabelTeam5.Location = New Point(454, 304)
        LabelTeam5.Name = "LabelTeam5"
        LabelTeam5.Size = New System.Drawing.Size(262, 35)
        LabelTeam5.TabIndex = 163
        LabelTeam5.Text = "Team hoge hoge"
        '
        'LabelTeam4
        '
        LabelTeam4.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LabelTeam4.AutoEllipsis = True
        LabelTeam4.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelTeam4.ForeColor = Color.White
        LabelTeam4.Location = New Point(454, 269)
        LabelTeam4.Name = "LabelTeam4"
        LabelTeam4.Size = New System.Drawing.Size(262, 35)
        LabelTeam4.TabIndex = 162
        LabelTeam4.Text = "Team hoge hoge"
        '
        'LabelTeam3
        '
        LabelTeam3.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LabelTeam3.AutoEllipsis = True
        LabelTeam3.BackColor = Color.FromArgb(32, 32, 32)
        LabelTeam3.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelTeam3.ForeColor = Color.White
        LabelTeam3.Location = New Point(454, 234)
        LabelTeam3.Name = "LabelTeam3"
        LabelTeam3.Size = New System.Drawing.Size(262, 35)
        LabelTeam3.TabIndex = 161
        LabelTeam3.Text = "Team hoge hoge"
        '
        'LabelTeam1
        '
        LabelTeam1.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LabelTeam1.AutoEllipsis = True
        LabelTeam1.BackColor = Color.FromArgb(32, 32, 32)
        LabelTeam1.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelTeam1.ForeColor = Color.White
        LabelTeam1.Location = New Point(454, 164)
        LabelTeam1.Name = "LabelTeam1"
        LabelTeam1.Size = New System.Drawing.Size(262, 35)
        LabelTeam1.TabIndex = 160
        LabelTeam1.Text = "Team hoge hoge"
        '
        'LabelTeam2
        '
        LabelTeam2.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LabelTeam2.AutoEllipsis = True
        LabelTeam2.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelTeam2.ForeColor = Color.White
        LabelTeam2.Location = New Point(454, 199)
        LabelTeam2.Name = "LabelTeam2"
        LabelTeam2.Size = New System.Drawing.Size(262, 35)
        LabelTeam2.TabIndex = 159
        LabelTeam2.Text = "Team hoge hoge"
        '
        'LabelTeam
        '
        LabelTeam.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LabelTeam.BackColor = Color.Black
        LabelTeam.Font = New System.Drawing.Font("Meiryo UI", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        LabelTeam.ForeColor = Color.White
        LabelTeam.Location = New Point(460, 139)
        LabelTeam.Name = "LabelTeam"
        LabelTeam.Size = New System.Drawing.Size(256, 20)
        LabelTeam.TabIndex = 169
        LabelTeam.Text = "Team"
        LabelTeam.TextAlign = ContentAlignment.MiddleCenter
        '
        'PanelL03
        '
        PanelL03.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        PanelL03.BackColor = Color.FromArgb(32, 32, 32)
        PanelL03.Controls.Add(LabelClass3)
        PanelL03.Location = New Point(4, 234)
        PanelL03.Name = "PanelL03"
        PanelL03.Size = New System.Drawing.Size(1328, 35)
        PanelL03.TabIndex = 72
        '
        'LabelClass3
        '
        LabelClass3.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelClass3.BackColor = Color.FromArgb(32, 32, 32)
        LabelClass3.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelClass3.ForeColor = Color.White
        LabelClass3.Location = New Point(713, 0)
        LabelClass3.Name = "LabelClass3"
        LabelClass3.Size = New System.Drawing.Size(258, 35)
        LabelClass3.TabIndex = 172
        LabelClass3.Text = "Class hoge hoge"
        LabelClass3.TextAlign = ContentAlignment.MiddleLeft
        '
        'PanelL07
        '
        PanelL07.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        PanelL07.BackColor = Color.FromArgb(32, 32, 32)
        PanelL07.Controls.Add(LabelClass5)
        PanelL07.Location = New Point(4, 304)
        PanelL07.Name = "PanelL07"
        PanelL07.Size = New System.Drawing.Size(1328, 35)
        PanelL07.TabIndex = 73
        '
        'LabelClass5
        '
        LabelClass5.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelClass5.BackColor = Color.FromArgb(32, 32, 32)
        LabelClass5.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelClass5.ForeColor = Color.White
        LabelClass5.Location = New Point(713, 0)
        LabelClass5.Name = "LabelClass5"
        LabelClass5.Size = New System.Drawing.Size(258, 35)
        LabelClass5.TabIndex = 173
        LabelClass5.Text = "Class hoge hoge"
        LabelClass5.TextAlign = ContentAlignment.MiddleLeft
        '
        'PanelL09
        '
        PanelL09.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        PanelL09.BackColor = Color.FromArgb(32, 32, 32)
        PanelL09.Controls.Add(LabelClass7)
        PanelL09.Location = New Point(4, 374)
        PanelL09.Name = "PanelL09"
        PanelL09.Size = New System.Drawing.Size(1328, 35)
        PanelL09.TabIndex = 74
        '
        'LabelClass7
        '
        LabelClass7.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelClass7.BackColor = Color.FromArgb(32, 32, 32)
        LabelClass7.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelClass7.ForeColor = Color.White
        LabelClass7.Location = New Point(713, 0)
        LabelClass7.Name = "LabelClass7"
        LabelClass7.Size = New System.Drawing.Size(258, 35)
        LabelClass7.TabIndex = 174
        LabelClass7.Text = "Class hoge hoge"
        LabelClass7.TextAlign = ContentAlignment.MiddleLeft
        '
        'PanelL11
        '
        PanelL11.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        PanelL11.BackColor = Color.FromArgb(32, 32, 32)
        PanelL11.Controls.Add(LabelClass9)
        PanelL11.Location = New Point(5, 444)
        PanelL11.Name = "PanelL11"
        PanelL11.Size = New System.Drawing.Size(1328, 35)
        PanelL11.TabIndex = 74
        '
        'LabelClass9
        '
        LabelClass9.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelClass9.BackColor = Color.FromArgb(32, 32, 32)
        LabelClass9.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelClass9.ForeColor = Color.White
        LabelClass9.Location = New Point(712, 0)
        LabelClass9.Name = "LabelClass9"
        LabelClass9.Size = New System.Drawing.Size(258, 35)
        LabelClass9.TabIndex = 175
        LabelClass9.Text = "Class hoge hoge"
        LabelClass9.TextAlign = ContentAlignment.MiddleLeft
        '
        'LabelClass
        '
        LabelClass.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelClass.BackColor = Color.Black
        LabelClass.Font = New System.Drawing.Font("Meiryo UI", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        LabelClass.ForeColor = Color.White
        LabelClass.Location = New Point(723, 139)
        LabelClass.Name = "LabelClass"
        LabelClass.Size = New System.Drawing.Size(252, 20)
        LabelClass.TabIndex = 171
        LabelClass.Text = "Class"
        LabelClass.TextAlign = ContentAlignment.MiddleCenter
        '
        'LabelClass4
        '
        LabelClass4.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelClass4.BackColor = Color.Black
        LabelClass4.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelClass4.ForeColor = Color.White
        LabelClass4.Location = New Point(717, 269)
        LabelClass4.Name = "LabelClass4"
        LabelClass4.Size = New System.Drawing.Size(258, 35)
        LabelClass4.TabIndex = 172
        LabelClass4.Text = "Class hoge hoge"
        LabelClass4.TextAlign = ContentAlignment.MiddleLeft
        '
        'LabelClass6
        '
        LabelClass6.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelClass6.BackColor = Color.Black
        LabelClass6.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelClass6.ForeColor = Color.White
        LabelClass6.Location = New Point(717, 339)
        LabelClass6.Name = "LabelClass6"
        LabelClass6.Size = New System.Drawing.Size(258, 35)
        LabelClass6.TabIndex = 173
        LabelClass6.Text = "Class hoge hoge"
        LabelClass6.TextAlign = ContentAlignment.MiddleLeft
        '
        'LabelClass8
        '
        LabelClass8.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelClass8.BackColor = Color.Black
        LabelClass8.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelClass8.ForeColor = Color.White
        LabelClass8.Location = New Point(717, 409)
        LabelClass8.Name = "LabelClass8"
        LabelClass8.Size = New System.Drawing.Size(258, 35)
        LabelClass8.TabIndex = 174
        LabelClass8.Text = "Class hoge hoge"
        LabelClass8.TextAlign = ContentAlignment.MiddleLeft
        '
        'LabelClass10
        '
        LabelClass10.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelClass10.BackColor = Color.Black
        LabelClass10.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelClass10.ForeColor = Color.White
        LabelClass10.Location = New Point(717, 479)
        LabelClass10.Name = "LabelClass10"
        LabelClass10.Size = New System.Drawing.Size(258, 35)
        LabelClass10.TabIndex = 175
        LabelClass10.Text = "Class hoge hoge"
        LabelClass10.TextAlign = ContentAlignment.MiddleLeft
        '
        'LabelClass2
        '
        LabelClass2.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelClass2.BackColor = Color.Black
        LabelClass2.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelClass2.ForeColor = Color.White
        LabelClass2.Location = New Point(717, 199)
        LabelClass2.Name = "LabelClass2"
        LabelClass2.Size = New System.Drawing.Size(258, 35)
        LabelClass2.TabIndex = 176
        LabelClass2.Text = "Class hoge hoge"
        LabelClass2.TextAlign = ContentAlignment.MiddleLeft
        '
        'LabelPos20
        '
        LabelPos20.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelPos20.ForeColor = Color.White
        LabelPos20.Location = New Point(16, 829)
        LabelPos20.Name = "LabelPos20"
        LabelPos20.Size = New System.Drawing.Size(76, 35)
        LabelPos20.TabIndex = 186
        LabelPos20.Text = "P00"
        LabelPos20.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelPos19
        '
        LabelPos19.BackColor = Color.FromArgb(32, 32, 32)
        LabelPos19.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelPos19.ForeColor = Color.White
        LabelPos19.Location = New Point(16, 794)
        LabelPos19.Name = "LabelPos19"
        LabelPos19.Size = New System.Drawing.Size(76, 35)
        LabelPos19.TabIndex = 185
        LabelPos19.Text = "P00"
        LabelPos19.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelPos18
        '
        LabelPos18.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelPos18.ForeColor = Color.White
        LabelPos18.Location = New Point(16, 759)
        LabelPos18.Name = "LabelPos18"
        LabelPos18.Size = New System.Drawing.Size(76, 35)
        LabelPos18.TabIndex = 184
        LabelPos18.Text = "P00"
        LabelPos18.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelPos17
        '
        LabelPos17.BackColor = Color.FromArgb(32, 32, 32)
        LabelPos17.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelPos17.ForeColor = Color.White
        LabelPos17.Location = New Point(11, 1)
        LabelPos17.Name = "LabelPos17"
        LabelPos17.Size = New System.Drawing.Size(76, 35)
        LabelPos17.TabIndex = 183
        LabelPos17.Text = "P00"
        LabelPos17.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelPos16
        '
        LabelPos16.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelPos16.ForeColor = Color.White
        LabelPos16.Location = New Point(16, 689)
        LabelPos16.Name = "LabelPos16"
        LabelPos16.Size = New System.Drawing.Size(76, 35)
        LabelPos16.TabIndex = 182
        LabelPos16.Text = "P00"
        LabelPos16.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelPos15
        '
        LabelPos15.BackColor = Color.FromArgb(32, 32, 32)
        LabelPos15.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelPos15.ForeColor = Color.White
        LabelPos15.Location = New Point(16, 654)
        LabelPos15.Name = "LabelPos15"
        LabelPos15.Size = New System.Drawing.Size(76, 35)
        LabelPos15.TabIndex = 181
        LabelPos15.Text = "P00"
        LabelPos15.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelPos14
        '
        LabelPos14.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelPos14.ForeColor = Color.White
        LabelPos14.Location = New Point(16, 619)
        LabelPos14.Name = "LabelPos14"
        LabelPos14.Size = New System.Drawing.Size(76, 35)
        LabelPos14.TabIndex = 180
        LabelPos14.Text = "P00"
        LabelPos14.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelPos13
        '
        LabelPos13.BackColor = Color.FromArgb(32, 32, 32)
        LabelPos13.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelPos13.ForeColor = Color.White
        LabelPos13.Location = New Point(16, 584)
        LabelPos13.Name = "LabelPos13"
        LabelPos13.Size = New System.Drawing.Size(76, 35)
        LabelPos13.TabIndex = 179
        LabelPos13.Text = "P00"
        LabelPos13.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelPos11
        '
        LabelPos11.BackColor = Color.FromArgb(32, 32, 32)
        LabelPos11.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelPos11.ForeColor = Color.White
        LabelPos11.Location = New Point(16, 514)
        LabelPos11.Name = "LabelPos11"
        LabelPos11.Size = New System.Drawing.Size(76, 35)
        LabelPos11.TabIndex = 178
        LabelPos11.Text = "P00"
        LabelPos11.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelPos12
        '
        LabelPos12.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelPos12.ForeColor = Color.White
        LabelPos12.Location = New Point(16, 549)
        LabelPos12.Name = "LabelPos12"
        LabelPos12.Size = New System.Drawing.Size(76, 35)
        LabelPos12.TabIndex = 177
        LabelPos12.Text = "P00"
        LabelPos12.TextAlign = ContentAlignment.MiddleRight
        '
        'PanelL13
        '
        PanelL13.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        PanelL13.BackColor = Color.FromArgb(32, 32, 32)
        PanelL13.Controls.Add(LabelName11)
        PanelL13.Controls.Add(LabelBestLap11)
        PanelL13.Controls.Add(LabelLastLapTime11)
        PanelL13.Controls.Add(LabelLap11)
        PanelL13.Controls.Add(LabelClass11)
        PanelL13.Controls.Add(LabelTeam11)
        PanelL13.Location = New Point(5, 514)
        PanelL13.Name = "PanelL13"
        PanelL13.Size = New System.Drawing.Size(1328, 35)
        PanelL13.TabIndex = 176
        '
        'LabelName11
        '
        LabelName11.AutoEllipsis = True
        LabelName11.BackColor = Color.FromArgb(32, 32, 32)
        LabelName11.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelName11.ForeColor = Color.White
        LabelName11.Location = New Point(93, 0)
        LabelName11.Name = "LabelName11"
        LabelName11.Size = New System.Drawing.Size(350, 35)
        LabelName11.TabIndex = 187
        LabelName11.Text = "Name HOGE Hoge"
        '
        'LabelBestLap11
        '
        LabelBestLap11.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelBestLap11.BackColor = Color.FromArgb(32, 32, 32)
        LabelBestLap11.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelBestLap11.ForeColor = Color.White
        LabelBestLap11.Location = New Point(1203, 0)
        LabelBestLap11.Name = "LabelBestLap11"
        LabelBestLap11.Size = New System.Drawing.Size(133, 35)
        LabelBestLap11.TabIndex = 195
        LabelBestLap11.Text = "999.999"
        LabelBestLap11.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLastLapTime11
        '
        LabelLastLapTime11.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLastLapTime11.BackColor = Color.FromArgb(32, 32, 32)
        LabelLastLapTime11.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLastLapTime11.ForeColor = Color.White
        LabelLastLapTime11.Location = New Point(1067, 0)
        LabelLastLapTime11.Name = "LabelLastLapTime11"
        LabelLastLapTime11.Size = New System.Drawing.Size(133, 35)
        LabelLastLapTime11.TabIndex = 194
        LabelLastLapTime11.Text = "999.999"
        LabelLastLapTime11.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLap11
        '
        LabelLap11.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLap11.BackColor = Color.FromArgb(32, 32, 32)
        LabelLap11.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLap11.ForeColor = Color.White
        LabelLap11.Location = New Point(971, 0)
        LabelLap11.Name = "LabelLap11"
        LabelLap11.Size = New System.Drawing.Size(90, 35)
        LabelLap11.TabIndex = 193
        LabelLap11.Text = "000L"
        LabelLap11.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelClass11
        '
        LabelClass11.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelClass11.BackColor = Color.FromArgb(32, 32, 32)
        LabelClass11.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelClass11.ForeColor = Color.White
        LabelClass11.Location = New Point(712, 0)
        LabelClass11.Name = "LabelClass11"
        LabelClass11.Size = New System.Drawing.Size(258, 35)
        LabelClass11.TabIndex = 176
        LabelClass11.Text = "Class hoge hoge"
        LabelClass11.TextAlign = ContentAlignment.MiddleLeft
        '
        'LabelTeam11
        '
        LabelTeam11.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LabelTeam11.AutoEllipsis = True
        LabelTeam11.BackColor = Color.FromArgb(32, 32, 32)
        LabelTeam11.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelTeam11.ForeColor = Color.White
        LabelTeam11.Location = New Point(449, 0)
        LabelTeam11.Name = "LabelTeam11"
        LabelTeam11.Size = New System.Drawing.Size(262, 35)
        LabelTeam11.TabIndex = 192
        LabelTeam11.Text = "Team hoge hoge"
        '
        'PanelL14
        '
        PanelL14.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        PanelL14.BackColor = Color.FromArgb(32, 32, 32)
        PanelL14.Controls.Add(LabelName13)
        PanelL14.Controls.Add(LabelBestLap13)
        PanelL14.Controls.Add(LabelLastLapTime13)
        PanelL14.Controls.Add(LabelLap13)
        PanelL14.Controls.Add(LabelClass13)
        PanelL14.Controls.Add(LabelTeam13)
        PanelL14.Location = New Point(5, 584)
        PanelL14.Name = "PanelL14"
        PanelL14.Size = New System.Drawing.Size(1328, 35)
        PanelL14.TabIndex = 177
        '
        'LabelName13
        '
        LabelName13.AutoEllipsis = True
        LabelName13.BackColor = Color.FromArgb(32, 32, 32)
        LabelName13.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelName13.ForeColor = Color.White
        LabelName13.Location = New Point(93, 0)
        LabelName13.Name = "LabelName13"
        LabelName13.Size = New System.Drawing.Size(350, 35)
        LabelName13.TabIndex = 188
        LabelName13.Text = "Name HOGE Hoge"
        '
        'LabelBestLap13
        '
        LabelBestLap13.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelBestLap13.BackColor = Color.FromArgb(32, 32, 32)
        LabelBestLap13.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelBestLap13.ForeColor = Color.White
        LabelBestLap13.Location = New Point(1203, 0)
        LabelBestLap13.Name = "LabelBestLap13"
        LabelBestLap13.Size = New System.Drawing.Size(133, 35)
        LabelBestLap13.TabIndex = 196
        LabelBestLap13.Text = "999.999"
        LabelBestLap13.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLastLapTime13
        '
        LabelLastLapTime13.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLastLapTime13.BackColor = Color.FromArgb(32, 32, 32)
        LabelLastLapTime13.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLastLapTime13.ForeColor = Color.White
        LabelLastLapTime13.Location = New Point(1067, 0)
        LabelLastLapTime13.Name = "LabelLastLapTime13"
        LabelLastLapTime13.Size = New System.Drawing.Size(133, 35)
        LabelLastLapTime13.TabIndex = 195
        LabelLastLapTime13.Text = "999.999"
        LabelLastLapTime13.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLap13
        '
        LabelLap13.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLap13.BackColor = Color.FromArgb(32, 32, 32)
        LabelLap13.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLap13.ForeColor = Color.White
        LabelLap13.Location = New Point(971, 0)
        LabelLap13.Name = "LabelLap13"
        LabelLap13.Size = New System.Drawing.Size(90, 35)
        LabelLap13.TabIndex = 194
        LabelLap13.Text = "000L"
        LabelLap13.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelClass13
        '
        LabelClass13.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelClass13.BackColor = Color.FromArgb(32, 32, 32)
        LabelClass13.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelClass13.ForeColor = Color.White
        LabelClass13.Location = New Point(712, 0)
        LabelClass13.Name = "LabelClass13"
        LabelClass13.Size = New System.Drawing.Size(258, 35)
        LabelClass13.TabIndex = 193
        LabelClass13.Text = "Class hoge hoge"
        LabelClass13.TextAlign = ContentAlignment.MiddleLeft
        '
        'LabelTeam13
        '
        LabelTeam13.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LabelTeam13.AutoEllipsis = True
        LabelTeam13.BackColor = Color.FromArgb(32, 32, 32)
        LabelTeam13.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelTeam13.ForeColor = Color.White
        LabelTeam13.Location = New Point(449, 0)
        LabelTeam13.Name = "LabelTeam13"
        LabelTeam13.Size = New System.Drawing.Size(262, 35)
        LabelTeam13.TabIndex = 193
        LabelTeam13.Text = "Team hoge hoge"
        '
        'PanelL15
        '
        PanelL15.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        PanelL15.BackColor = Color.FromArgb(32, 32, 32)
        PanelL15.Controls.Add(LabelName15)
        PanelL15.Controls.Add(LabelBestLap15)
        PanelL15.Controls.Add(LabelLastLapTime15)
        PanelL15.Controls.Add(LabelLap15)
        PanelL15.Controls.Add(LabelClass15)
        PanelL15.Controls.Add(LabelTeam15)
        PanelL15.Location = New Point(5, 654)
        PanelL15.Name = "PanelL15"
        PanelL15.Size = New System.Drawing.Size(1328, 35)
        PanelL15.TabIndex = 177
        '
        'LabelName15
        '
        LabelName15.AutoEllipsis = True
        LabelName15.BackColor = Color.FromArgb(32, 32, 32)
        LabelName15.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelName15.ForeColor = Color.White
        LabelName15.Location = New Point(93, 0)
        LabelName15.Name = "LabelName15"
        LabelName15.Size = New System.Drawing.Size(350, 35)
        LabelName15.TabIndex = 189
        LabelName15.Text = "Name HOGE Hoge"
        '
        'LabelBestLap15
        '
        LabelBestLap15.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelBestLap15.BackColor = Color.FromArgb(32, 32, 32)
        LabelBestLap15.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelBestLap15.ForeColor = Color.White
        LabelBestLap15.Location = New Point(1203, 0)
        LabelBestLap15.Name = "LabelBestLap15"
        LabelBestLap15.Size = New System.Drawing.Size(133, 35)
        LabelBestLap15.TabIndex = 197
        LabelBestLap15.Text = "999.999"
        LabelBestLap15.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLastLapTime15
        '
        LabelLastLapTime15.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLastLapTime15.BackColor = Color.FromArgb(32, 32, 32)
        LabelLastLapTime15.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLastLapTime15.ForeColor = Color.White
        LabelLastLapTime15.Location = New Point(1067, 0)
        LabelLastLapTime15.Name = "LabelLastLapTime15"
        LabelLastLapTime15.Size = New System.Drawing.Size(133, 35)
        LabelLastLapTime15.TabIndex = 196
        LabelLastLapTime15.Text = "999.999"
        LabelLastLapTime15.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLap15
        '
        LabelLap15.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLap15.BackColor = Color.FromArgb(32, 32, 32)
        LabelLap15.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLap15.ForeColor = Color.White
        LabelLap15.Location = New Point(971, 0)
        LabelLap15.Name = "LabelLap15"
        LabelLap15.Size = New System.Drawing.Size(90, 35)
        LabelLap15.TabIndex = 195
        LabelLap15.Text = "000L"
        LabelLap15.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelClass15
        '
        LabelClass15.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelClass15.BackColor = Color.FromArgb(32, 32, 32)
        LabelClass15.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelClass15.ForeColor = Color.White
        LabelClass15.Location = New Point(712, 0)
        LabelClass15.Name = "LabelClass15"
        LabelClass15.Size = New System.Drawing.Size(258, 35)
        LabelClass15.TabIndex = 194
        LabelClass15.Text = "Class hoge hoge"
        LabelClass15.TextAlign = ContentAlignment.MiddleLeft
        '
        'LabelTeam15
        '
        LabelTeam15.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LabelTeam15.AutoEllipsis = True
        LabelTeam15.BackColor = Color.FromArgb(32, 32, 32)
        LabelTeam15.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelTeam15.ForeColor = Color.White
        LabelTeam15.Location = New Point(449, 0)
        LabelTeam15.Name = "LabelTeam15"
        LabelTeam15.Size = New System.Drawing.Size(262, 35)
        LabelTeam15.TabIndex = 194
        LabelTeam15.Text = "Team hoge hoge"
        '
        'PanelL17
        '
        PanelL17.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        PanelL17.BackColor = Color.FromArgb(32, 32, 32)
        PanelL17.Controls.Add(LabelName17)
        PanelL17.Controls.Add(LabelBestLap17)
        PanelL17.Controls.Add(LabelLastLapTime17)
        PanelL17.Controls.Add(LabelLap17)
        PanelL17.Controls.Add(LabelClass17)
        PanelL17.Controls.Add(LabelTeam17)
        PanelL17.Controls.Add(LabelPos17)
        PanelL17.Location = New Point(5, 724)
        PanelL17.Name = "PanelL17"
        PanelL17.Size = New System.Drawing.Size(1328, 35)
        PanelL17.TabIndex = 178
        '
        'LabelName17
        '
        LabelName17.AutoEllipsis = True
        LabelName17.BackColor = Color.FromArgb(32, 32, 32)
        LabelName17.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelName17.ForeColor = Color.White
        LabelName17.Location = New Point(93, -1)
        LabelName17.Name = "LabelName17"
        LabelName17.Size = New System.Drawing.Size(350, 35)
        LabelName17.TabIndex = 190
        LabelName17.Text = "Name HOGE Hoge"
        '
        'LabelBestLap17
        '
        LabelBestLap17.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelBestLap17.BackColor = Color.FromArgb(32, 32, 32)
        LabelBestLap17.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelBestLap17.ForeColor = Color.White
        LabelBestLap17.Location = New Point(1203, -1)
        LabelBestLap17.Name = "LabelBestLap17"
        LabelBestLap17.Size = New System.Drawing.Size(133, 35)
        LabelBestLap17.TabIndex = 198
        LabelBestLap17.Text = "999.999"
        LabelBestLap17.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLastLapTime17
        '
        LabelLastLapTime17.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLastLapTime17.BackColor = Color.FromArgb(32, 32, 32)
        LabelLastLapTime17.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLastLapTime17.ForeColor = Color.White
        LabelLastLapTime17.Location = New Point(1067, -1)
        LabelLastLapTime17.Name = "LabelLastLapTime17"
        LabelLastLapTime17.Size = New System.Drawing.Size(133, 35)
        LabelLastLapTime17.TabIndex = 197
        LabelLastLapTime17.Text = "999.999"
        LabelLastLapTime17.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLap17
        '
        LabelLap17.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLap17.BackColor = Color.FromArgb(32, 32, 32)
        LabelLap17.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLap17.ForeColor = Color.White
        LabelLap17.Location = New Point(971, -1)
        LabelLap17.Name = "LabelLap17"
        LabelLap17.Size = New System.Drawing.Size(90, 35)
        LabelLap17.TabIndex = 196
        LabelLap17.Text = "000L"
        LabelLap17.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelClass17
        '
        LabelClass17.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelClass17.BackColor = Color.FromArgb(32, 32, 32)
        LabelClass17.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelClass17.ForeColor = Color.White
        LabelClass17.Location = New Point(712, -1)
        LabelClass17.Name = "LabelClass17"
        LabelClass17.Size = New System.Drawing.Size(258, 35)
        LabelClass17.TabIndex = 195
        LabelClass17.Text = "Class hoge hoge"
        LabelClass17.TextAlign = ContentAlignment.MiddleLeft
        '
        'LabelTeam17
        '
        LabelTeam17.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LabelTeam17.AutoEllipsis = True
        LabelTeam17.BackColor = Color.FromArgb(32, 32, 32)
        LabelTeam17.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelTeam17.ForeColor = Color.White
        LabelTeam17.Location = New Point(449, -1)
        LabelTeam17.Name = "LabelTeam17"
        LabelTeam17.Size = New System.Drawing.Size(262, 35)
        LabelTeam17.TabIndex = 195
        LabelTeam17.Text = "Team hoge hoge"
        '
        'PanelL19
        '
        PanelL19.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        PanelL19.BackColor = Color.FromArgb(32, 32, 32)
        PanelL19.Controls.Add(LabelName19)
        PanelL19.Controls.Add(LabelBestLap19)
        PanelL19.Controls.Add(LabelLastLapTime19)
        PanelL19.Controls.Add(LabelLap19)
        PanelL19.Controls.Add(LabelClass19)
        PanelL19.Controls.Add(LabelTeam19)
        PanelL19.Location = New Point(5, 794)
        PanelL19.Name = "PanelL19"
        PanelL19.Size = New System.Drawing.Size(1328, 35)
        PanelL19.TabIndex = 178
        '
        'LabelName19
        '
        LabelName19.AutoEllipsis = True
        LabelName19.BackColor = Color.FromArgb(32, 32, 32)
        LabelName19.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelName19.ForeColor = Color.White
        LabelName19.Location = New Point(93, 0)
        LabelName19.Name = "LabelName19"
        LabelName19.Size = New System.Drawing.Size(350, 35)
        LabelName19.TabIndex = 191
        LabelName19.Text = "Name HOGE Hoge"
        '
        'LabelBestLap19
        '
        LabelBestLap19.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelBestLap19.BackColor = Color.FromArgb(32, 32, 32)
        LabelBestLap19.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelBestLap19.ForeColor = Color.White
        LabelBestLap19.Location = New Point(1203, 0)
        LabelBestLap19.Name = "LabelBestLap19"
        LabelBestLap19.Size = New System.Drawing.Size(133, 35)
        LabelBestLap19.TabIndex = 199
        LabelBestLap19.Text = "999.999"
        LabelBestLap19.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLastLapTime19
        '
        LabelLastLapTime19.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLastLapTime19.BackColor = Color.FromArgb(32, 32, 32)
        LabelLastLapTime19.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLastLapTime19.ForeColor = Color.White
        LabelLastLapTime19.Location = New Point(1067, 0)
        LabelLastLapTime19.Name = "LabelLastLapTime19"
        LabelLastLapTime19.Size = New System.Drawing.Size(133, 35)
        LabelLastLapTime19.TabIndex = 198
        LabelLastLapTime19.Text = "999.999"
        LabelLastLapTime19.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLap19
        '
        LabelLap19.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLap19.BackColor = Color.FromArgb(32, 32, 32)
        LabelLap19.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLap19.ForeColor = Color.White
        LabelLap19.Location = New Point(971, 0)
        LabelLap19.Name = "LabelLap19"
        LabelLap19.Size = New System.Drawing.Size(90, 35)
        LabelLap19.TabIndex = 197
        LabelLap19.Text = "000L"
        LabelLap19.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelClass19
        '
        LabelClass19.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelClass19.BackColor = Color.FromArgb(32, 32, 32)
        LabelClass19.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelClass19.ForeColor = Color.White
        LabelClass19.Location = New Point(712, 0)
        LabelClass19.Name = "LabelClass19"
        LabelClass19.Size = New System.Drawing.Size(258, 35)
        LabelClass19.TabIndex = 196
        LabelClass19.Text = "Class hoge hoge"
        LabelClass19.TextAlign = ContentAlignment.MiddleLeft
        '
        'LabelTeam19
        '
        LabelTeam19.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LabelTeam19.AutoEllipsis = True
        LabelTeam19.BackColor = Color.FromArgb(32, 32, 32)
        LabelTeam19.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelTeam19.ForeColor = Color.White
        LabelTeam19.Location = New Point(449, 0)
        LabelTeam19.Name = "LabelTeam19"
        LabelTeam19.Size = New System.Drawing.Size(262, 35)
        LabelTeam19.TabIndex = 195
        LabelTeam19.Text = "Team hoge hoge"
        '
        'LabelClass1
        '
        LabelClass1.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelClass1.BackColor = Color.FromArgb(32, 32, 32)
        LabelClass1.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelClass1.ForeColor = Color.White
        LabelClass1.Location = New Point(713, 0)
        LabelClass1.Name = "LabelClass1"
        LabelClass1.Size = New System.Drawing.Size(258, 35)
        LabelClass1.TabIndex = 88
        LabelClass1.Text = "Class hoge hoge"
        LabelClass1.TextAlign = ContentAlignment.MiddleLeft
        '
        'PanelL01
        '
        PanelL01.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        PanelL01.BackColor = Color.FromArgb(32, 32, 32)
        PanelL01.Controls.Add(LabelClass1)
        PanelL01.Location = New Point(4, 164)
        PanelL01.Name = "PanelL01"
        PanelL01.Size = New System.Drawing.Size(1328, 35)
        PanelL01.TabIndex = 71
        '
        'LabelName12
        '
        LabelName12.AutoEllipsis = True
        LabelName12.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelName12.ForeColor = Color.White
        LabelName12.Location = New Point(98, 549)
        LabelName12.Name = "LabelName12"
        LabelName12.Size = New System.Drawing.Size(350, 35)
        LabelName12.TabIndex = 187
        LabelName12.Text = "Name HOGE Hoge"
        '
        'LabelName14
        '
        LabelName14.AutoEllipsis = True
        LabelName14.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelName14.ForeColor = Color.White
        LabelName14.Location = New Point(98, 619)
        LabelName14.Name = "LabelName14"
        LabelName14.Size = New System.Drawing.Size(350, 35)
        LabelName14.TabIndex = 188
        LabelName14.Text = "Name HOGE Hoge"
        '
        'LabelName16
        '
        LabelName16.AutoEllipsis = True
        LabelName16.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelName16.ForeColor = Color.White
        LabelName16.Location = New Point(98, 689)
        LabelName16.Name = "LabelName16"
        LabelName16.Size = New System.Drawing.Size(350, 35)
        LabelName16.TabIndex = 189
        LabelName16.Text = "Name HOGE Hoge"
        '
        'LabelName18
        '
        LabelName18.AutoEllipsis = True
        LabelName18.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelName18.ForeColor = Color.White
        LabelName18.Location = New Point(98, 759)
        LabelName18.Name = "LabelName18"
        LabelName18.Size = New System.Drawing.Size(350, 35)
        LabelName18.TabIndex = 190
        LabelName18.Text = "Name HOGE Hoge"
        '
        'LabelName20
        '
        LabelName20.AutoEllipsis = True
        LabelName20.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelName20.ForeColor = Color.White
        LabelName20.Location = New Point(98, 829)
        LabelName20.Name = "LabelName20"
        LabelName20.Size = New System.Drawing.Size(350, 35)
        LabelName20.TabIndex = 191
        LabelName20.Text = "Name HOGE Hoge"
        '
        'LabelTeam12
        '
        LabelTeam12.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LabelTeam12.AutoEllipsis = True
        LabelTeam12.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelTeam12.ForeColor = Color.White
        LabelTeam12.Location = New Point(454, 549)
        LabelTeam12.Name = "LabelTeam12"
        LabelTeam12.Size = New System.Drawing.Size(262, 35)
        LabelTeam12.TabIndex = 192
        LabelTeam12.Text = "Team hoge hoge"
        '
        'LabelTeam14
        '
        LabelTeam14.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LabelTeam14.AutoEllipsis = True
        LabelTeam14.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelTeam14.ForeColor = Color.White
        LabelTeam14.Location = New Point(454, 619)
        LabelTeam14.Name = "LabelTeam14"
        LabelTeam14.Size = New System.Drawing.Size(262, 35)
        LabelTeam14.TabIndex = 193
        LabelTeam14.Text = "Team hoge hoge"
        '
        'LabelTeam16
        '
        LabelTeam16.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LabelTeam16.AutoEllipsis = True
        LabelTeam16.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelTeam16.ForeColor = Color.White
        LabelTeam16.Location = New Point(454, 689)
        LabelTeam16.Name = "LabelTeam16"
        LabelTeam16.Size = New System.Drawing.Size(262, 35)
        LabelTeam16.TabIndex = 194
        LabelTeam16.Text = "Team hoge hoge"
        '
        'LabelTeam18
        '
        LabelTeam18.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LabelTeam18.AutoEllipsis = True
        LabelTeam18.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelTeam18.ForeColor = Color.White
        LabelTeam18.Location = New Point(454, 759)
        LabelTeam18.Name = "LabelTeam18"
        LabelTeam18.Size = New System.Drawing.Size(262, 35)
        LabelTeam18.TabIndex = 195
        LabelTeam18.Text = "Team hoge hoge"
        '
        'LabelTeam20
        '
        LabelTeam20.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LabelTeam20.AutoEllipsis = True
        LabelTeam20.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelTeam20.ForeColor = Color.White
        LabelTeam20.Location = New Point(454, 829)
        LabelTeam20.Name = "LabelTeam20"
        LabelTeam20.Size = New System.Drawing.Size(262, 35)
        LabelTeam20.TabIndex = 196
        LabelTeam20.Text = "Team hoge hoge"
        '
        'LabelClass12
        '
        LabelClass12.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelClass12.BackColor = Color.Black
        LabelClass12.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelClass12.ForeColor = Color.White
        LabelClass12.Location = New Point(717, 549)
        LabelClass12.Name = "LabelClass12"
        LabelClass12.Size = New System.Drawing.Size(258, 35)
        LabelClass12.TabIndex = 197
        LabelClass12.Text = "Class hoge hoge"
        LabelClass12.TextAlign = ContentAlignment.MiddleLeft
        '
        'LabelClass14
        '
        LabelClass14.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelClass14.BackColor = Color.Black
        LabelClass14.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelClass14.ForeColor = Color.White
        LabelClass14.Location = New Point(717, 619)
        LabelClass14.Name = "LabelClass14"
        LabelClass14.Size = New System.Drawing.Size(258, 35)
        LabelClass14.TabIndex = 198
        LabelClass14.Text = "Class hoge hoge"
        LabelClass14.TextAlign = ContentAlignment.MiddleLeft
        '
        'LabelClass16
        '
        LabelClass16.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelClass16.BackColor = Color.Black
        LabelClass16.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelClass16.ForeColor = Color.White
        LabelClass16.Location = New Point(717, 689)
        LabelClass16.Name = "LabelClass16"
        LabelClass16.Size = New System.Drawing.Size(258, 35)
        LabelClass16.TabIndex = 199
        LabelClass16.Text = "Class hoge hoge"
        LabelClass16.TextAlign = ContentAlignment.MiddleLeft
        '
        'LabelClass18
        '
        LabelClass18.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelClass18.BackColor = Color.Black
        LabelClass18.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelClass18.ForeColor = Color.White
        LabelClass18.Location = New Point(717, 759)
        LabelClass18.Name = "LabelClass18"
        LabelClass18.Size = New System.Drawing.Size(258, 35)
        LabelClass18.TabIndex = 200
        LabelClass18.Text = "Class hoge hoge"
        LabelClass18.TextAlign = ContentAlignment.MiddleLeft
        '
        'LabelClass20
        '
        LabelClass20.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelClass20.BackColor = Color.Black
        LabelClass20.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelClass20.ForeColor = Color.White
        LabelClass20.Location = New Point(717, 829)
        LabelClass20.Name = "LabelClass20"
        LabelClass20.Size = New System.Drawing.Size(258, 35)
        LabelClass20.TabIndex = 201
        LabelClass20.Text = "Class hoge hoge"
        LabelClass20.TextAlign = ContentAlignment.MiddleLeft
        '
        'LabelBestLap12
        '
        LabelBestLap12.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelBestLap12.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelBestLap12.ForeColor = Color.White
        LabelBestLap12.Location = New Point(1208, 549)
        LabelBestLap12.Name = "LabelBestLap12"
        LabelBestLap12.Size = New System.Drawing.Size(133, 35)
        LabelBestLap12.TabIndex = 204
        LabelBestLap12.Text = "999.999"
        LabelBestLap12.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLastLapTime12
        '
        LabelLastLapTime12.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLastLapTime12.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLastLapTime12.ForeColor = Color.White
        LabelLastLapTime12.Location = New Point(1072, 549)
        LabelLastLapTime12.Name = "LabelLastLapTime12"
        LabelLastLapTime12.Size = New System.Drawing.Size(133, 35)
        LabelLastLapTime12.TabIndex = 203
        LabelLastLapTime12.Text = "999.999"
        LabelLastLapTime12.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLap12
        '
        LabelLap12.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLap12.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLap12.ForeColor = Color.White
        LabelLap12.Location = New Point(976, 549)
        LabelLap12.Name = "LabelLap12"
        LabelLap12.Size = New System.Drawing.Size(90, 35)
        LabelLap12.TabIndex = 202
        LabelLap12.Text = "000L"
        LabelLap12.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelBestLap14
        '
        LabelBestLap14.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelBestLap14.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelBestLap14.ForeColor = Color.White
        LabelBestLap14.Location = New Point(1208, 619)
        LabelBestLap14.Name = "LabelBestLap14"
        LabelBestLap14.Size = New System.Drawing.Size(133, 35)
        LabelBestLap14.TabIndex = 207
        LabelBestLap14.Text = "999.999"
        LabelBestLap14.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLastLapTime14
        '
        LabelLastLapTime14.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLastLapTime14.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLastLapTime14.ForeColor = Color.White
        LabelLastLapTime14.Location = New Point(1072, 619)
        LabelLastLapTime14.Name = "LabelLastLapTime14"
        LabelLastLapTime14.Size = New System.Drawing.Size(133, 35)
        LabelLastLapTime14.TabIndex = 206
        LabelLastLapTime14.Text = "999.999"
        LabelLastLapTime14.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLap14
        '
        LabelLap14.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLap14.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLap14.ForeColor = Color.White
        LabelLap14.Location = New Point(976, 619)
        LabelLap14.Name = "LabelLap14"
        LabelLap14.Size = New System.Drawing.Size(90, 35)
        LabelLap14.TabIndex = 205
        LabelLap14.Text = "000L"
        LabelLap14.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelBestLap16
        '
        LabelBestLap16.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelBestLap16.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelBestLap16.ForeColor = Color.White
        LabelBestLap16.Location = New Point(1208, 689)
        LabelBestLap16.Name = "LabelBestLap16"
        LabelBestLap16.Size = New System.Drawing.Size(133, 35)
        LabelBestLap16.TabIndex = 210
        LabelBestLap16.Text = "999.999"
        LabelBestLap16.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLastLapTime16
        '
        LabelLastLapTime16.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLastLapTime16.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLastLapTime16.ForeColor = Color.White
        LabelLastLapTime16.Location = New Point(1072, 689)
        LabelLastLapTime16.Name = "LabelLastLapTime16"
        LabelLastLapTime16.Size = New System.Drawing.Size(133, 35)
        LabelLastLapTime16.TabIndex = 209
        LabelLastLapTime16.Text = "999.999"
        LabelLastLapTime16.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLap16
        '
        LabelLap16.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLap16.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLap16.ForeColor = Color.White
        LabelLap16.Location = New Point(976, 689)
        LabelLap16.Name = "LabelLap16"
        LabelLap16.Size = New System.Drawing.Size(90, 35)
        LabelLap16.TabIndex = 208
        LabelLap16.Text = "000L"
        LabelLap16.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelBestLap18
        '
        LabelBestLap18.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelBestLap18.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelBestLap18.ForeColor = Color.White
        LabelBestLap18.Location = New Point(1208, 759)
        LabelBestLap18.Name = "LabelBestLap18"
        LabelBestLap18.Size = New System.Drawing.Size(133, 35)
        LabelBestLap18.TabIndex = 213
        LabelBestLap18.Text = "999.999"
        LabelBestLap18.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLastLapTime18
        '
        LabelLastLapTime18.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLastLapTime18.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLastLapTime18.ForeColor = Color.White
        LabelLastLapTime18.Location = New Point(1072, 759)
        LabelLastLapTime18.Name = "LabelLastLapTime18"
        LabelLastLapTime18.Size = New System.Drawing.Size(133, 35)
        LabelLastLapTime18.TabIndex = 212
        LabelLastLapTime18.Text = "999.999"
        LabelLastLapTime18.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLap18
        '
        LabelLap18.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLap18.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLap18.ForeColor = Color.White
        LabelLap18.Location = New Point(976, 759)
        LabelLap18.Name = "LabelLap18"
        LabelLap18.Size = New System.Drawing.Size(90, 35)
        LabelLap18.TabIndex = 211
        LabelLap18.Text = "000L"
        LabelLap18.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelBestLap20
        '
        LabelBestLap20.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelBestLap20.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelBestLap20.ForeColor = Color.White
        LabelBestLap20.Location = New Point(1208, 829)
        LabelBestLap20.Name = "LabelBestLap20"
        LabelBestLap20.Size = New System.Drawing.Size(133, 35)
        LabelBestLap20.TabIndex = 216
        LabelBestLap20.Text = "999.999"
        LabelBestLap20.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLastLapTime20
        '
        LabelLastLapTime20.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLastLapTime20.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLastLapTime20.ForeColor = Color.White
        LabelLastLapTime20.Location = New Point(1072, 829)
        LabelLastLapTime20.Name = "LabelLastLapTime20"
        LabelLastLapTime20.Size = New System.Drawing.Size(133, 35)
        LabelLastLapTime20.TabIndex = 215
        LabelLastLapTime20.Text = "999.999"
        LabelLastLapTime20.TextAlign = ContentAlignment.MiddleRight
        '
        'LabelLap20
        '
        LabelLap20.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelLap20.Font = New System.Drawing.Font("Meiryo UI", 20.25!, FontStyle.Bold)
        LabelLap20.ForeColor = Color.White
        LabelLap20.Location = New Point(976, 829)
        LabelLap20.Name = "LabelLap20"
        LabelLap20.Size = New System.Drawing.Size(90, 35)
        LabelLap20.TabIndex = 214
        LabelLap20.Text = "000L"
        LabelLap20.TextAlign = ContentAlignment.MiddleRight
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = Color.Black
        Me.ClientSize = New System.Drawing.Size(1350, 882)
        Me.Controls.Add(PictureBoxBar)
        Me.Controls.Add(LabelName)
        Me.Controls.Add(LabelName20)
        Me.Controls.Add(LabelName18)
        Me.Controls.Add(LabelName16)
        Me.Controls.Add(LabelName14)
        Me.Controls.Add(LabelName12)
        Me.Controls.Add(LabelName2)
        Me.Controls.Add(LabelName10)
        Me.Controls.Add(LabelName8)
        Me.Controls.Add(LabelName7)
        Me.Controls.Add(LabelName6)
        Me.Controls.Add(LabelName5)
        Me.Controls.Add(LabelName4)
        Me.Controls.Add(LabelName3)
        Me.Controls.Add(LabelName1)
        Me.Controls.Add(LabelName9)
        Me.Controls.Add(LabelBestLap20)
        Me.Controls.Add(LabelLastLapTime20)
        Me.Controls.Add(LabelLap20)
        Me.Controls.Add(LabelBestLap18)
        Me.Controls.Add(LabelLastLapTime18)
        Me.Controls.Add(LabelLap18)
        Me.Controls.Add(LabelBestLap16)
        Me.Controls.Add(LabelLastLapTime16)
        Me.Controls.Add(LabelLap16)
        Me.Controls.Add(LabelBestLap14)
        Me.Controls.Add(LabelLastLapTime14)
        Me.Controls.Add(LabelLap14)
        Me.Controls.Add(LabelBestLap12)
        Me.Controls.Add(LabelLastLapTime12)
        Me.Controls.Add(LabelLap12)
        Me.Controls.Add(LabelClass20)
        Me.Controls.Add(LabelClass18)
        Me.Controls.Add(LabelClass16)
        Me.Controls.Add(LabelClass14)
        Me.Controls.Add(LabelClass12)
        Me.Controls.Add(LabelTeam20)
        Me.Controls.Add(LabelTeam18)
        Me.Controls.Add(LabelTeam16)
        Me.Controls.Add(LabelTeam14)
        Me.Controls.Add(LabelTeam12)
        Me.Controls.Add(LabelPos20)
        Me.Controls.Add(LabelPos19)
        Me.Controls.Add(LabelPos18)
        Me.Controls.Add(LabelPos16)
        Me.Controls.Add(LabelPos15)
        Me.Controls.Add(LabelPos14)
        Me.Controls.Add(LabelPos13)
        Me.Controls.Add(LabelPos11)
        Me.Controls.Add(LabelPos12)
        Me.Controls.Add(LabelClass2)
        Me.Controls.Add(LabelClass10)
        Me.Controls.Add(LabelClass8)
        Me.Controls.Add(LabelClass6)
        Me.Controls.Add(LabelClass4)
        Me.Controls.Add(LabelTeam)
        Me.Controls.Add(LabelPos10)
        Me.Controls.Add(LabelPos9)
        Me.Controls.Add(LabelPos8)
        Me.Controls.Add(LabelPos7)
        Me.Controls.Add(LabelPos6)
        Me.Controls.Add(LabelPos5)
        Me.Controls.Add(LabelPos4)
        Me.Controls.Add(LabelPos3)
        Me.Controls.Add(LabelPos1)
        Me.Controls.Add(LabelPos2)
        Me.Controls.Add(LabelPos)
        Me.Controls.Add(LabelBestLap10)
        Me.Controls.Add(LabelLastLapTime10)
        Me.Controls.Add(LabelLap10)
        Me.Controls.Add(LabelBestLap9)
        Me.Controls.Add(LabelLastLapTime9)
        Me.Controls.Add(LabelLap9)
        Me.Controls.Add(LabelBestLap8)
        Me.Controls.Add(LabelLastLapTime8)
        Me.Controls.Add(LabelLap8)
        Me.Controls.Add(LabelBestLap7)
        Me.Controls.Add(LabelLastLapTime7)
        Me.Controls.Add(LabelLap7)
        Me.Controls.Add(LabelBestLap6)
        Me.Controls.Add(LabelLastLapTime6)
        Me.Controls.Add(LabelLap6)
        Me.Controls.Add(LabelBestLap5)
        Me.Controls.Add(LabelLastLapTime5)
        Me.Controls.Add(LabelLap5)
        Me.Controls.Add(LabelBestLap4)
        Me.Controls.Add(LabelLastLapTime4)
        Me.Controls.Add(LabelLap4)
        Me.Controls.Add(LabelBestLap3)
        Me.Controls.Add(LabelLastLapTime3)
        Me.Controls.Add(LabelLap3)
        Me.Controls.Add(LabelBestLap1)
        Me.Controls.Add(LabelLastLapTime1)
        Me.Controls.Add(LabelLap1)
        Me.Controls.Add(LabelBestLap2)
        Me.Controls.Add(LabelLastLapTime2)
        Me.Controls.Add(LabelLap2)
        Me.Controls.Add(LabelBestC3Lap)
        Me.Controls.Add(LabelBestLap)
        Me.Controls.Add(LabelLap)
        Me.Controls.Add(LabelTeam10)
        Me.Controls.Add(LabelTeam9)
        Me.Controls.Add(LabelTeam8)
        Me.Controls.Add(LabelTeam7)
        Me.Controls.Add(LabelTeam6)
        Me.Controls.Add(LabelTeam5)
        Me.Controls.Add(LabelTeam4)
        Me.Controls.Add(LabelTeam3)
        Me.Controls.Add(LabelTeam1)
        Me.Controls.Add(LabelTeam2)
        Me.Controls.Add(PanelL01)
        Me.Controls.Add(PanelL03)
        Me.Controls.Add(PanelL11)
        Me.Controls.Add(PanelL09)
        Me.Controls.Add(PanelL07)
        Me.Controls.Add(PanelL19)
        Me.Controls.Add(PanelL17)
        Me.Controls.Add(PanelL15)
        Me.Controls.Add(PanelL14)
        Me.Controls.Add(PanelL13)
        Me.Controls.Add(GroupBoxTitle)
        Me.Controls.Add(LabelClass)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "FormMain"
        Me.Text = "jdoe's Timing Board HD for Practice "
        GroupBoxTitle.ResumeLayout(False)
        GroupBoxTitle.PerformLayout()
        ContextMenuStripConfig.ResumeLayout(False)
        CType(PictureBoxBar, System.ComponentModel.ISupportInitialize).EndInit()
        PanelL03.ResumeLayout(False)
        PanelL07.ResumeLayout(False)
        PanelL09.ResumeLayout(False)
        PanelL11.ResumeLayout(False)
        PanelL13.ResumeLayout(False)
        PanelL14.ResumeLayout(False)
        PanelL15.ResumeLayout(False)
        PanelL17.ResumeLayout(False)
        PanelL19.ResumeLayout(False)
        PanelL01.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
