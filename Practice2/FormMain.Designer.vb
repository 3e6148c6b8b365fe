<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.TextBoxNetStatus = New System.Windows.Forms.TextBox()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.TabControlMain = New System.Windows.Forms.TabControl()
        Me.TabPageMain = New System.Windows.Forms.TabPage()
        Me.ChartLap3 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ChartLap2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.LabelDriverCount = New System.Windows.Forms.Label()
        Me.CheckBoxToday = New System.Windows.Forms.CheckBox()
        Me.DataGridViewPass = New System.Windows.Forms.DataGridView()
        Me.ColumnClass = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelClassName = New System.Windows.Forms.Label()
        Me.ComboBoxMainClassSelect = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStripDataGridView1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RegisterNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStripDataGridView3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStripDataGridView2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuMailSend = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPageBLChart = New System.Windows.Forms.TabPage()
        Me.ChartBL = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ComboBoxBestLapDateSelect = New System.Windows.Forms.ComboBox()
        Me.ComboBoxBestLapClassSelect = New System.Windows.Forms.ComboBox()
        Me.ComboBoxBestLapChartRange = New System.Windows.Forms.ComboBox()
        Me.ButtonBLChartUpdate = New System.Windows.Forms.Button()
        Me.TabPageNoiseChart = New System.Windows.Forms.TabPage()
        Me.TextBoxNoSignal = New System.Windows.Forms.TextBox()
        Me.ChartNoise = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ComboBoxNoiseDateSelect = New System.Windows.Forms.ComboBox()
        Me.ButtonNoiseChartUpdate = New System.Windows.Forms.Button()
        Me.TextBoxMarquee = New System.Windows.Forms.TextBox()
        Me.TextBoxMainClock = New System.Windows.Forms.TextBox()
        Me.ButtonAbout = New System.Windows.Forms.Button()
        Me.ButtonConfig = New System.Windows.Forms.Button()
        Me.TextBoxNoise = New System.Windows.Forms.TextBox()
        Me.TimerUpdateClock = New System.Windows.Forms.Timer(Me.components)
        Me.TimerMarquee = New System.Windows.Forms.Timer(Me.components)
        Me.TimerUpdateView1 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerPostStatus = New System.Windows.Forms.Timer(Me.components)
        Me.TimerADMessage = New System.Windows.Forms.Timer(Me.components)
        Me.TimerGC = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlMain.SuspendLayout()
        Me.TabPageMain.SuspendLayout()
        CType(Me.ChartLap3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartLap2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewPass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripDataGridView1.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripDataGridView3.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripDataGridView2.SuspendLayout()
        Me.TabPageBLChart.SuspendLayout()
        CType(Me.ChartBL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageNoiseChart.SuspendLayout()
        CType(Me.ChartNoise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBoxNetStatus
        '
        Me.TextBoxNetStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNetStatus.Enabled = False
        Me.TextBoxNetStatus.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TextBoxNetStatus.Location = New System.Drawing.Point(820, 61)
        Me.TextBoxNetStatus.Name = "TextBoxNetStatus"
        Me.TextBoxNetStatus.ReadOnly = True
        Me.TextBoxNetStatus.Size = New System.Drawing.Size(10, 20)
        Me.TextBoxNetStatus.TabIndex = 38
        Me.TextBoxNetStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxLogo.Image = CType(resources.GetObject("PictureBoxLogo.Image"), System.Drawing.Image)
        Me.PictureBoxLogo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxLogo.InitialImage = Nothing
        Me.PictureBoxLogo.Location = New System.Drawing.Point(956, 11)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(300, 70)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLogo.TabIndex = 35
        Me.PictureBoxLogo.TabStop = False
        '
        'TabControlMain
        '
        Me.TabControlMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControlMain.Controls.Add(Me.TabPageMain)
        Me.TabControlMain.Controls.Add(Me.TabPageBLChart)
        Me.TabControlMain.Controls.Add(Me.TabPageNoiseChart)
        Me.TabControlMain.Location = New System.Drawing.Point(-1, 86)
        Me.TabControlMain.Name = "TabControlMain"
        Me.TabControlMain.SelectedIndex = 0
        Me.TabControlMain.Size = New System.Drawing.Size(1267, 576)
        Me.TabControlMain.TabIndex = 32
        '
        'TabPageMain
        '
        Me.TabPageMain.Controls.Add(Me.ChartLap3)
        Me.TabPageMain.Controls.Add(Me.ChartLap2)
        Me.TabPageMain.Controls.Add(Me.LabelDriverCount)
        Me.TabPageMain.Controls.Add(Me.CheckBoxToday)
        Me.TabPageMain.Controls.Add(Me.DataGridViewPass)
        Me.TabPageMain.Controls.Add(Me.LabelClassName)
        Me.TabPageMain.Controls.Add(Me.ComboBoxMainClassSelect)
        Me.TabPageMain.Controls.Add(Me.DataGridView1)
        Me.TabPageMain.Controls.Add(Me.DataGridView3)
        Me.TabPageMain.Controls.Add(Me.DataGridView2)
        Me.TabPageMain.Location = New System.Drawing.Point(4, 22)
        Me.TabPageMain.Name = "TabPageMain"
        Me.TabPageMain.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageMain.Size = New System.Drawing.Size(1259, 550)
        Me.TabPageMain.TabIndex = 1
        Me.TabPageMain.Text = "Main"
        Me.TabPageMain.UseVisualStyleBackColor = True
        '
        'ChartLap3
        '
        Me.ChartLap3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.AxisX.Minimum = 0R
        ChartArea1.AxisY.IsReversed = True
        ChartArea1.AxisY.IsStartedFromZero = False
        ChartArea1.Name = "ChartArea1"
        ChartArea1.Position.Auto = False
        ChartArea1.Position.Height = 100.0!
        ChartArea1.Position.Width = 100.0!
        Me.ChartLap3.ChartAreas.Add(ChartArea1)
        Me.ChartLap3.Location = New System.Drawing.Point(897, 5)
        Me.ChartLap3.Name = "ChartLap3"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Name = "Series1"
        Me.ChartLap3.Series.Add(Series1)
        Me.ChartLap3.Size = New System.Drawing.Size(328, 191)
        Me.ChartLap3.TabIndex = 35
        Me.ChartLap3.Text = "ChartLap"
        '
        'ChartLap2
        '
        ChartArea2.AxisX.Minimum = 1R
        ChartArea2.AxisY.IsReversed = True
        ChartArea2.AxisY.IsStartedFromZero = False
        ChartArea2.AxisY.MajorTickMark.TickMarkStyle = System.Windows.Forms.DataVisualization.Charting.TickMarkStyle.InsideArea
        ChartArea2.Name = "ChartArea1"
        ChartArea2.Position.Auto = False
        ChartArea2.Position.Height = 100.0!
        ChartArea2.Position.Width = 100.0!
        Me.ChartLap2.ChartAreas.Add(ChartArea2)
        Me.ChartLap2.Location = New System.Drawing.Point(509, 5)
        Me.ChartLap2.Name = "ChartLap2"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Name = "Series1"
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Name = "Series2"
        Me.ChartLap2.Series.Add(Series2)
        Me.ChartLap2.Series.Add(Series3)
        Me.ChartLap2.Size = New System.Drawing.Size(382, 191)
        Me.ChartLap2.TabIndex = 34
        Me.ChartLap2.Text = "Chart1"
        '
        'LabelDriverCount
        '
        Me.LabelDriverCount.AutoSize = True
        Me.LabelDriverCount.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDriverCount.Location = New System.Drawing.Point(203, 176)
        Me.LabelDriverCount.Name = "LabelDriverCount"
        Me.LabelDriverCount.Size = New System.Drawing.Size(23, 12)
        Me.LabelDriverCount.TabIndex = 32
        Me.LabelDriverCount.Text = "000"
        Me.LabelDriverCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBoxToday
        '
        Me.CheckBoxToday.AutoSize = True
        Me.CheckBoxToday.Checked = True
        Me.CheckBoxToday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxToday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxToday.Location = New System.Drawing.Point(236, 175)
        Me.CheckBoxToday.Name = "CheckBoxToday"
        Me.CheckBoxToday.Size = New System.Drawing.Size(132, 16)
        Me.CheckBoxToday.TabIndex = 31
        Me.CheckBoxToday.Text = "Show New Data Only"
        Me.CheckBoxToday.UseVisualStyleBackColor = True
        '
        'DataGridViewPass
        '
        Me.DataGridViewPass.AllowUserToAddRows = False
        Me.DataGridViewPass.AllowUserToDeleteRows = False
        Me.DataGridViewPass.AllowUserToResizeColumns = False
        Me.DataGridViewPass.AllowUserToResizeRows = False
        Me.DataGridViewPass.BackgroundColor = System.Drawing.Color.Black
        Me.DataGridViewPass.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DataGridViewPass.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.DataGridViewPass.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewPass.ColumnHeadersVisible = False
        Me.DataGridViewPass.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnClass, Me.ColumnName, Me.ColumnTime})
        Me.DataGridViewPass.Location = New System.Drawing.Point(7, 7)
        Me.DataGridViewPass.MultiSelect = False
        Me.DataGridViewPass.Name = "DataGridViewPass"
        Me.DataGridViewPass.ReadOnly = True
        Me.DataGridViewPass.RowHeadersVisible = False
        Me.DataGridViewPass.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridViewPass.RowTemplate.Height = 21
        Me.DataGridViewPass.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridViewPass.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewPass.Size = New System.Drawing.Size(496, 150)
        Me.DataGridViewPass.TabIndex = 30
        '
        'ColumnClass
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.LightGreen
        Me.ColumnClass.DefaultCellStyle = DataGridViewCellStyle1
        Me.ColumnClass.HeaderText = "Class"
        Me.ColumnClass.Name = "ColumnClass"
        Me.ColumnClass.ReadOnly = True
        Me.ColumnClass.Width = 110
        '
        'ColumnName
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 20.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.LightGreen
        Me.ColumnName.DefaultCellStyle = DataGridViewCellStyle2
        Me.ColumnName.HeaderText = "Name"
        Me.ColumnName.Name = "ColumnName"
        Me.ColumnName.ReadOnly = True
        Me.ColumnName.Width = 280
        '
        'ColumnTime
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 20.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.LightGreen
        Me.ColumnTime.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColumnTime.HeaderText = "Time"
        Me.ColumnTime.Name = "ColumnTime"
        Me.ColumnTime.ReadOnly = True
        '
        'LabelClassName
        '
        Me.LabelClassName.AutoSize = True
        Me.LabelClassName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelClassName.Location = New System.Drawing.Point(4, 176)
        Me.LabelClassName.Name = "LabelClassName"
        Me.LabelClassName.Size = New System.Drawing.Size(67, 12)
        Me.LabelClassName.TabIndex = 13
        Me.LabelClassName.Text = "Class Name"
        '
        'ComboBoxMainClassSelect
        '
        Me.ComboBoxMainClassSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMainClassSelect.FormattingEnabled = True
        Me.ComboBoxMainClassSelect.Items.AddRange(New Object() {"< ALL >", "< Run Only >"})
        Me.ComboBoxMainClassSelect.Location = New System.Drawing.Point(78, 172)
        Me.ComboBoxMainClassSelect.Name = "ComboBoxMainClassSelect"
        Me.ComboBoxMainClassSelect.Size = New System.Drawing.Size(114, 20)
        Me.ComboBoxMainClassSelect.TabIndex = 12
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStripDataGridView1
        Me.DataGridView1.Location = New System.Drawing.Point(9, 205)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 20
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(493, 337)
        Me.DataGridView1.TabIndex = 9
        '
        'ContextMenuStripDataGridView1
        '
        Me.ContextMenuStripDataGridView1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegisterNameToolStripMenuItem})
        Me.ContextMenuStripDataGridView1.Name = "ContextMenuStripDataGridView1"
        Me.ContextMenuStripDataGridView1.Size = New System.Drawing.Size(151, 26)
        '
        'RegisterNameToolStripMenuItem
        '
        Me.RegisterNameToolStripMenuItem.Name = "RegisterNameToolStripMenuItem"
        Me.RegisterNameToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.RegisterNameToolStripMenuItem.Text = "Register Name"
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.AllowUserToResizeColumns = False
        Me.DataGridView3.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView3.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.ContextMenuStrip = Me.ContextMenuStripDataGridView3
        Me.DataGridView3.Location = New System.Drawing.Point(929, 205)
        Me.DataGridView3.MultiSelect = False
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.RowHeadersVisible = False
        Me.DataGridView3.RowHeadersWidth = 20
        Me.DataGridView3.RowTemplate.Height = 21
        Me.DataGridView3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView3.Size = New System.Drawing.Size(320, 337)
        Me.DataGridView3.TabIndex = 8
        '
        'ContextMenuStripDataGridView3
        '
        Me.ContextMenuStripDataGridView3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemEdit})
        Me.ContextMenuStripDataGridView3.Name = "ContextMenuStripDataGridView3"
        Me.ContextMenuStripDataGridView3.Size = New System.Drawing.Size(117, 26)
        '
        'ToolStripMenuItemEdit
        '
        Me.ToolStripMenuItemEdit.Name = "ToolStripMenuItemEdit"
        Me.ToolStripMenuItemEdit.Size = New System.Drawing.Size(116, 22)
        Me.ToolStripMenuItemEdit.Text = "Edit Lap"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToResizeColumns = False
        Me.DataGridView2.AllowUserToResizeRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.ContextMenuStrip = Me.ContextMenuStripDataGridView2
        Me.DataGridView2.Location = New System.Drawing.Point(508, 205)
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.RowHeadersWidth = 20
        Me.DataGridView2.RowTemplate.Height = 21
        Me.DataGridView2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(415, 337)
        Me.DataGridView2.TabIndex = 2
        '
        'ContextMenuStripDataGridView2
        '
        Me.ContextMenuStripDataGridView2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuMailSend})
        Me.ContextMenuStripDataGridView2.Name = "ContextMenuStripDataGridView2"
        Me.ContextMenuStripDataGridView2.Size = New System.Drawing.Size(151, 26)
        '
        'ToolStripMenuMailSend
        '
        Me.ToolStripMenuMailSend.Name = "ToolStripMenuMailSend"
        Me.ToolStripMenuMailSend.Size = New System.Drawing.Size(150, 22)
        Me.ToolStripMenuMailSend.Text = "LAP Mail Send"
        '
        'TabPageBLChart
        '
        Me.TabPageBLChart.Controls.Add(Me.ChartBL)
        Me.TabPageBLChart.Controls.Add(Me.ComboBoxBestLapDateSelect)
        Me.TabPageBLChart.Controls.Add(Me.ComboBoxBestLapClassSelect)
        Me.TabPageBLChart.Controls.Add(Me.ComboBoxBestLapChartRange)
        Me.TabPageBLChart.Controls.Add(Me.ButtonBLChartUpdate)
        Me.TabPageBLChart.Location = New System.Drawing.Point(4, 22)
        Me.TabPageBLChart.Name = "TabPageBLChart"
        Me.TabPageBLChart.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageBLChart.Size = New System.Drawing.Size(1259, 550)
        Me.TabPageBLChart.TabIndex = 2
        Me.TabPageBLChart.Text = "Best Lap Chart"
        Me.TabPageBLChart.UseVisualStyleBackColor = True
        '
        'ChartBL
        '
        Me.ChartBL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea3.AxisX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Hours
        ChartArea3.AxisX.LabelStyle.Format = "HH:mm:ss"
        ChartArea3.AxisX.MajorTickMark.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea3.AxisX.MinorGrid.Enabled = True
        ChartArea3.AxisX.MinorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea3.AxisY.Interval = 1R
        ChartArea3.AxisY.IsReversed = True
        ChartArea3.AxisY.IsStartedFromZero = False
        ChartArea3.AxisY.MajorGrid.Interval = 1R
        ChartArea3.AxisY.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea3.AxisY.Maximum = 20R
        ChartArea3.AxisY.Minimum = 12R
        ChartArea3.AxisY.MinorGrid.Enabled = True
        ChartArea3.AxisY.MinorGrid.Interval = 0.5R
        ChartArea3.AxisY.MinorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea3.AxisY.MinorTickMark.Interval = 0.5R
        ChartArea3.Name = "ChartArea1"
        ChartArea3.Position.Auto = False
        ChartArea3.Position.Height = 100.0!
        ChartArea3.Position.Width = 80.0!
        Me.ChartBL.ChartAreas.Add(ChartArea3)
        Legend1.Name = "Legend1"
        Me.ChartBL.Legends.Add(Legend1)
        Me.ChartBL.Location = New System.Drawing.Point(6, 16)
        Me.ChartBL.Name = "ChartBL"
        Me.ChartBL.Size = New System.Drawing.Size(1087, 531)
        Me.ChartBL.TabIndex = 16
        Me.ChartBL.Text = "Chart1"
        '
        'ComboBoxBestLapDateSelect
        '
        Me.ComboBoxBestLapDateSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxBestLapDateSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBestLapDateSelect.FormattingEnabled = True
        Me.ComboBoxBestLapDateSelect.Items.AddRange(New Object() {"< Today >"})
        Me.ComboBoxBestLapDateSelect.Location = New System.Drawing.Point(1123, 33)
        Me.ComboBoxBestLapDateSelect.Name = "ComboBoxBestLapDateSelect"
        Me.ComboBoxBestLapDateSelect.Size = New System.Drawing.Size(108, 20)
        Me.ComboBoxBestLapDateSelect.TabIndex = 15
        '
        'ComboBoxBestLapClassSelect
        '
        Me.ComboBoxBestLapClassSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxBestLapClassSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBestLapClassSelect.FormattingEnabled = True
        Me.ComboBoxBestLapClassSelect.Items.AddRange(New Object() {"< ALL >"})
        Me.ComboBoxBestLapClassSelect.Location = New System.Drawing.Point(1123, 59)
        Me.ComboBoxBestLapClassSelect.Name = "ComboBoxBestLapClassSelect"
        Me.ComboBoxBestLapClassSelect.Size = New System.Drawing.Size(108, 20)
        Me.ComboBoxBestLapClassSelect.TabIndex = 14
        '
        'ComboBoxBestLapChartRange
        '
        Me.ComboBoxBestLapChartRange.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxBestLapChartRange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBestLapChartRange.FormattingEnabled = True
        Me.ComboBoxBestLapChartRange.Items.AddRange(New Object() {"3", "5", "10", "15", "20", "25", "30"})
        Me.ComboBoxBestLapChartRange.Location = New System.Drawing.Point(1123, 85)
        Me.ComboBoxBestLapChartRange.Name = "ComboBoxBestLapChartRange"
        Me.ComboBoxBestLapChartRange.Size = New System.Drawing.Size(45, 20)
        Me.ComboBoxBestLapChartRange.TabIndex = 13
        '
        'ButtonBLChartUpdate
        '
        Me.ButtonBLChartUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonBLChartUpdate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonBLChartUpdate.Location = New System.Drawing.Point(1170, 84)
        Me.ButtonBLChartUpdate.Name = "ButtonBLChartUpdate"
        Me.ButtonBLChartUpdate.Size = New System.Drawing.Size(64, 23)
        Me.ButtonBLChartUpdate.TabIndex = 1
        Me.ButtonBLChartUpdate.Text = "Update"
        Me.ButtonBLChartUpdate.UseVisualStyleBackColor = True
        '
        'TabPageNoiseChart
        '
        Me.TabPageNoiseChart.Controls.Add(Me.TextBoxNoSignal)
        Me.TabPageNoiseChart.Controls.Add(Me.ChartNoise)
        Me.TabPageNoiseChart.Controls.Add(Me.ComboBoxNoiseDateSelect)
        Me.TabPageNoiseChart.Controls.Add(Me.ButtonNoiseChartUpdate)
        Me.TabPageNoiseChart.Location = New System.Drawing.Point(4, 22)
        Me.TabPageNoiseChart.Name = "TabPageNoiseChart"
        Me.TabPageNoiseChart.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageNoiseChart.Size = New System.Drawing.Size(1259, 550)
        Me.TabPageNoiseChart.TabIndex = 3
        Me.TabPageNoiseChart.Text = "Signal Noise Chart"
        Me.TabPageNoiseChart.UseVisualStyleBackColor = True
        '
        'TextBoxNoSignal
        '
        Me.TextBoxNoSignal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNoSignal.Location = New System.Drawing.Point(3, 6)
        Me.TextBoxNoSignal.Multiline = True
        Me.TextBoxNoSignal.Name = "TextBoxNoSignal"
        Me.TextBoxNoSignal.Size = New System.Drawing.Size(1253, 544)
        Me.TextBoxNoSignal.TabIndex = 21
        Me.TextBoxNoSignal.Text = "No Signal Data"
        Me.TextBoxNoSignal.Visible = False
        '
        'ChartNoise
        '
        Me.ChartNoise.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea4.AxisX.LabelStyle.Format = "HH:mm:ss"
        ChartArea4.AxisY.Interval = 10R
        ChartArea4.AxisY.IsStartedFromZero = False
        ChartArea4.AxisY.MajorGrid.Interval = 10R
        ChartArea4.AxisY.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea4.AxisY.MajorTickMark.Interval = 10R
        ChartArea4.AxisY.Maximum = 200R
        ChartArea4.AxisY.Minimum = 0R
        ChartArea4.AxisY.MinorGrid.Enabled = True
        ChartArea4.AxisY.MinorGrid.Interval = 5R
        ChartArea4.AxisY.MinorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea4.AxisY.MinorTickMark.Interval = 5R
        ChartArea4.Name = "ChartArea1"
        ChartArea4.Position.Auto = False
        ChartArea4.Position.Height = 100.0!
        ChartArea4.Position.Width = 80.0!
        Me.ChartNoise.ChartAreas.Add(ChartArea4)
        Legend2.Name = "Legend1"
        Me.ChartNoise.Legends.Add(Legend2)
        Me.ChartNoise.Location = New System.Drawing.Point(0, 11)
        Me.ChartNoise.Name = "ChartNoise"
        Me.ChartNoise.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.EarthTones
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Legend = "Legend1"
        Series4.Name = "Noise Min"
        Series4.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series5.Legend = "Legend1"
        Series5.Name = "Noise Ave"
        Series5.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.Legend = "Legend1"
        Series6.Name = "Noise Max"
        Series6.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series7.Legend = "Legend1"
        Series7.Name = "Signal Strength"
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series8.Legend = "Legend1"
        Series8.Name = "Signal Hit"
        Me.ChartNoise.Series.Add(Series4)
        Me.ChartNoise.Series.Add(Series5)
        Me.ChartNoise.Series.Add(Series6)
        Me.ChartNoise.Series.Add(Series7)
        Me.ChartNoise.Series.Add(Series8)
        Me.ChartNoise.Size = New System.Drawing.Size(1133, 531)
        Me.ChartNoise.TabIndex = 20
        Me.ChartNoise.Text = "Chart1"
        '
        'ComboBoxNoiseDateSelect
        '
        Me.ComboBoxNoiseDateSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxNoiseDateSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNoiseDateSelect.FormattingEnabled = True
        Me.ComboBoxNoiseDateSelect.Items.AddRange(New Object() {"< Today >"})
        Me.ComboBoxNoiseDateSelect.Location = New System.Drawing.Point(1139, 20)
        Me.ComboBoxNoiseDateSelect.Name = "ComboBoxNoiseDateSelect"
        Me.ComboBoxNoiseDateSelect.Size = New System.Drawing.Size(108, 20)
        Me.ComboBoxNoiseDateSelect.TabIndex = 19
        '
        'ButtonNoiseChartUpdate
        '
        Me.ButtonNoiseChartUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonNoiseChartUpdate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonNoiseChartUpdate.Location = New System.Drawing.Point(1183, 46)
        Me.ButtonNoiseChartUpdate.Name = "ButtonNoiseChartUpdate"
        Me.ButtonNoiseChartUpdate.Size = New System.Drawing.Size(64, 23)
        Me.ButtonNoiseChartUpdate.TabIndex = 18
        Me.ButtonNoiseChartUpdate.Text = "Update"
        Me.ButtonNoiseChartUpdate.UseVisualStyleBackColor = True
        '
        'TextBoxMarquee
        '
        Me.TextBoxMarquee.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxMarquee.BackColor = System.Drawing.Color.Black
        Me.TextBoxMarquee.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMarquee.Font = New System.Drawing.Font("MS UI Gothic", 26.25!)
        Me.TextBoxMarquee.ForeColor = System.Drawing.Color.LimeGreen
        Me.TextBoxMarquee.Location = New System.Drawing.Point(151, 11)
        Me.TextBoxMarquee.Name = "TextBoxMarquee"
        Me.TextBoxMarquee.ReadOnly = True
        Me.TextBoxMarquee.Size = New System.Drawing.Size(799, 42)
        Me.TextBoxMarquee.TabIndex = 36
        Me.TextBoxMarquee.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxMainClock
        '
        Me.TextBoxMainClock.BackColor = System.Drawing.Color.Black
        Me.TextBoxMainClock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMainClock.Font = New System.Drawing.Font("MS UI Gothic", 26.25!)
        Me.TextBoxMainClock.ForeColor = System.Drawing.Color.LimeGreen
        Me.TextBoxMainClock.Location = New System.Drawing.Point(6, 11)
        Me.TextBoxMainClock.Name = "TextBoxMainClock"
        Me.TextBoxMainClock.Size = New System.Drawing.Size(139, 42)
        Me.TextBoxMainClock.TabIndex = 33
        Me.TextBoxMainClock.Text = "00:00:00"
        Me.TextBoxMainClock.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonAbout
        '
        Me.ButtonAbout.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAbout.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonAbout.Location = New System.Drawing.Point(900, 59)
        Me.ButtonAbout.Name = "ButtonAbout"
        Me.ButtonAbout.Size = New System.Drawing.Size(50, 23)
        Me.ButtonAbout.TabIndex = 37
        Me.ButtonAbout.Text = "About..."
        Me.ButtonAbout.UseVisualStyleBackColor = True
        '
        'ButtonConfig
        '
        Me.ButtonConfig.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonConfig.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonConfig.Location = New System.Drawing.Point(834, 59)
        Me.ButtonConfig.Name = "ButtonConfig"
        Me.ButtonConfig.Size = New System.Drawing.Size(60, 23)
        Me.ButtonConfig.TabIndex = 34
        Me.ButtonConfig.Text = "Config..."
        Me.ButtonConfig.UseVisualStyleBackColor = True
        '
        'TextBoxNoise
        '
        Me.TextBoxNoise.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNoise.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TextBoxNoise.Location = New System.Drawing.Point(564, 61)
        Me.TextBoxNoise.Name = "TextBoxNoise"
        Me.TextBoxNoise.ReadOnly = True
        Me.TextBoxNoise.Size = New System.Drawing.Size(252, 20)
        Me.TextBoxNoise.TabIndex = 31
        Me.TextBoxNoise.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TimerMarquee
        '
        Me.TimerMarquee.Interval = 5000
        '
        'TimerPostStatus
        '
        Me.TimerPostStatus.Interval = 1800000
        '
        'TimerADMessage
        '
        Me.TimerADMessage.Interval = 300000
        '
        'TimerGC
        '
        Me.TimerGC.Enabled = True
        Me.TimerGC.Interval = 600000
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1264, 662)
        Me.Controls.Add(Me.TextBoxNetStatus)
        Me.Controls.Add(Me.PictureBoxLogo)
        Me.Controls.Add(Me.TabControlMain)
        Me.Controls.Add(Me.TextBoxMarquee)
        Me.Controls.Add(Me.TextBoxMainClock)
        Me.Controls.Add(Me.ButtonAbout)
        Me.Controls.Add(Me.ButtonConfig)
        Me.Controls.Add(Me.TextBoxNoise)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1024, 700)
        Me.Name = "FormMain"
        Me.Text = "sytenix's Practice"
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlMain.ResumeLayout(False)
        Me.TabPageMain.ResumeLayout(False)
        Me.TabPageMain.PerformLayout()
        CType(Me.ChartLap3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartLap2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewPass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripDataGridView1.ResumeLayout(False)
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripDataGridView3.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripDataGridView2.ResumeLayout(False)
        Me.TabPageBLChart.ResumeLayout(False)
        CType(Me.ChartBL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageNoiseChart.ResumeLayout(False)
        Me.TabPageNoiseChart.PerformLayout()
        CType(Me.ChartNoise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxNetStatus As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents TabControlMain As System.Windows.Forms.TabControl
    Friend WithEvents TabPageMain As System.Windows.Forms.TabPage
    Friend WithEvents LabelDriverCount As System.Windows.Forms.Label
    Friend WithEvents CheckBoxToday As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewPass As System.Windows.Forms.DataGridView
    Friend WithEvents LabelClassName As System.Windows.Forms.Label
    Friend WithEvents ComboBoxMainClassSelect As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPageBLChart As System.Windows.Forms.TabPage
    Friend WithEvents ComboBoxBestLapDateSelect As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxBestLapClassSelect As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxBestLapChartRange As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonBLChartUpdate As System.Windows.Forms.Button
    Friend WithEvents TabPageNoiseChart As System.Windows.Forms.TabPage
    Friend WithEvents ComboBoxNoiseDateSelect As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonNoiseChartUpdate As System.Windows.Forms.Button
    Friend WithEvents TextBoxMarquee As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMainClock As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAbout As System.Windows.Forms.Button
    Friend WithEvents ButtonConfig As System.Windows.Forms.Button
    Friend WithEvents TextBoxNoise As System.Windows.Forms.TextBox
    Friend WithEvents ChartLap3 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ChartLap2 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents TimerUpdateClock As System.Windows.Forms.Timer
    Friend WithEvents TimerMarquee As System.Windows.Forms.Timer
    Friend WithEvents TimerUpdateView1 As System.Windows.Forms.Timer
    Friend WithEvents TimerPostStatus As System.Windows.Forms.Timer
    Friend WithEvents TimerADMessage As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStripDataGridView1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RegisterNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStripDataGridView3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStripDataGridView2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuMailSend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnClass As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChartBL As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ChartNoise As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents TimerGC As System.Windows.Forms.Timer
    Friend WithEvents TextBoxNoSignal As System.Windows.Forms.TextBox

End Class
