<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormConfig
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
        Me.LabelComPort = New System.Windows.Forms.Label()
        Me.ComboBoxComPort = New System.Windows.Forms.ComboBox()
        Me.LabelSessionTimeout = New System.Windows.Forms.Label()
        Me.NumericUpDownSessionTimeout = New System.Windows.Forms.NumericUpDown()
        Me.LabelNoiseInterval = New System.Windows.Forms.Label()
        Me.NumericUpDownNoiseInterval = New System.Windows.Forms.NumericUpDown()
        Me.LabelAutoDeleteMonth = New System.Windows.Forms.Label()
        Me.NumericUpDownAutoDeleteMonth = New System.Windows.Forms.NumericUpDown()
        Me.LabelTrackName = New System.Windows.Forms.Label()
        Me.TextBoxTrackName = New System.Windows.Forms.TextBox()
        Me.LabelLapMin = New System.Windows.Forms.Label()
        Me.NumericUpDownLapMin = New System.Windows.Forms.NumericUpDown()
        Me.LabelLapMax = New System.Windows.Forms.Label()
        Me.NumericUpDownLapMax = New System.Windows.Forms.NumericUpDown()
        Me.LabelChartRange = New System.Windows.Forms.Label()
        Me.NumericUpDownChartRange = New System.Windows.Forms.NumericUpDown()
        Me.LabelAddInfo = New System.Windows.Forms.Label()
        Me.ComboBoxAddInfo = New System.Windows.Forms.ComboBox()
        Me.LabelDisplayData = New System.Windows.Forms.Label()
        Me.ComboBoxDisplayData = New System.Windows.Forms.ComboBox()
        Me.LabelConfigPasswd = New System.Windows.Forms.Label()
        Me.TextBoxConfigPasswd = New System.Windows.Forms.TextBox()
        Me.CheckBoxRegistNamePasswd = New System.Windows.Forms.CheckBox()
        Me.CheckBoxShutdownPasswd = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSecretMode = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAdEnable = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLapMail = New System.Windows.Forms.CheckBox()
        Me.LabelSmtpServer = New System.Windows.Forms.Label()
        Me.TextBoxSmtpServer = New System.Windows.Forms.TextBox()
        Me.LabelSmtpPort = New System.Windows.Forms.Label()
        Me.NumericUpDownSmtpPort = New System.Windows.Forms.NumericUpDown()
        Me.LabelMailFrom = New System.Windows.Forms.Label()
        Me.TextBoxMailFrom = New System.Windows.Forms.TextBox()
        Me.LabelServiceUrl = New System.Windows.Forms.Label()
        Me.TextBoxServiceUrl = New System.Windows.Forms.TextBox()
        Me.ButtonDeleteAllData = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        CType(Me.NumericUpDownSessionTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownNoiseInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownAutoDeleteMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownLapMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownLapMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownChartRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSmtpPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelComPort
        '
        Me.LabelComPort.AutoSize = True
        Me.LabelComPort.Location = New System.Drawing.Point(12, 15)
        Me.LabelComPort.Name = "LabelComPort"
        Me.LabelComPort.TabIndex = 0
        Me.LabelComPort.Text = "Decoder port"
        '
        'ComboBoxComPort
        '
        Me.ComboBoxComPort.Location = New System.Drawing.Point(152, 12)
        Me.ComboBoxComPort.FormattingEnabled = True
        Me.ComboBoxComPort.Name = "ComboBoxComPort"
        Me.ComboBoxComPort.Size = New System.Drawing.Size(150, 19)
        Me.ComboBoxComPort.TabIndex = 1
        '
        'LabelSessionTimeout
        '
        Me.LabelSessionTimeout.AutoSize = True
        Me.LabelSessionTimeout.Location = New System.Drawing.Point(12, 43)
        Me.LabelSessionTimeout.Name = "LabelSessionTimeout"
        Me.LabelSessionTimeout.TabIndex = 2
        Me.LabelSessionTimeout.Text = "Session timeout (s)"
        '
        'NumericUpDownSessionTimeout
        '
        Me.NumericUpDownSessionTimeout.Location = New System.Drawing.Point(152, 40)
        Me.NumericUpDownSessionTimeout.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.NumericUpDownSessionTimeout.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSessionTimeout.Name = "NumericUpDownSessionTimeout"
        Me.NumericUpDownSessionTimeout.Size = New System.Drawing.Size(150, 19)
        Me.NumericUpDownSessionTimeout.TabIndex = 3
        Me.NumericUpDownSessionTimeout.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelNoiseInterval
        '
        Me.LabelNoiseInterval.AutoSize = True
        Me.LabelNoiseInterval.Location = New System.Drawing.Point(12, 71)
        Me.LabelNoiseInterval.Name = "LabelNoiseInterval"
        Me.LabelNoiseInterval.TabIndex = 4
        Me.LabelNoiseInterval.Text = "Noise interval (s)"
        '
        'NumericUpDownNoiseInterval
        '
        Me.NumericUpDownNoiseInterval.Location = New System.Drawing.Point(152, 68)
        Me.NumericUpDownNoiseInterval.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.NumericUpDownNoiseInterval.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownNoiseInterval.Name = "NumericUpDownNoiseInterval"
        Me.NumericUpDownNoiseInterval.Size = New System.Drawing.Size(150, 19)
        Me.NumericUpDownNoiseInterval.TabIndex = 5
        Me.NumericUpDownNoiseInterval.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelAutoDeleteMonth
        '
        Me.LabelAutoDeleteMonth.AutoSize = True
        Me.LabelAutoDeleteMonth.Location = New System.Drawing.Point(12, 99)
        Me.LabelAutoDeleteMonth.Name = "LabelAutoDeleteMonth"
        Me.LabelAutoDeleteMonth.TabIndex = 6
        Me.LabelAutoDeleteMonth.Text = "Keep data (months)"
        '
        'NumericUpDownAutoDeleteMonth
        '
        Me.NumericUpDownAutoDeleteMonth.Location = New System.Drawing.Point(152, 96)
        Me.NumericUpDownAutoDeleteMonth.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDownAutoDeleteMonth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownAutoDeleteMonth.Name = "NumericUpDownAutoDeleteMonth"
        Me.NumericUpDownAutoDeleteMonth.Size = New System.Drawing.Size(150, 19)
        Me.NumericUpDownAutoDeleteMonth.TabIndex = 7
        Me.NumericUpDownAutoDeleteMonth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelTrackName
        '
        Me.LabelTrackName.AutoSize = True
        Me.LabelTrackName.Location = New System.Drawing.Point(12, 127)
        Me.LabelTrackName.Name = "LabelTrackName"
        Me.LabelTrackName.TabIndex = 8
        Me.LabelTrackName.Text = "Track name"
        '
        'TextBoxTrackName
        '
        Me.TextBoxTrackName.Location = New System.Drawing.Point(152, 124)
        Me.TextBoxTrackName.Name = "TextBoxTrackName"
        Me.TextBoxTrackName.Size = New System.Drawing.Size(150, 19)
        Me.TextBoxTrackName.TabIndex = 9
        '
        'LabelLapMin
        '
        Me.LabelLapMin.AutoSize = True
        Me.LabelLapMin.Location = New System.Drawing.Point(12, 155)
        Me.LabelLapMin.Name = "LabelLapMin"
        Me.LabelLapMin.TabIndex = 10
        Me.LabelLapMin.Text = "Best lap chart from (s)"
        '
        'NumericUpDownLapMin
        '
        Me.NumericUpDownLapMin.Location = New System.Drawing.Point(152, 152)
        Me.NumericUpDownLapMin.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NumericUpDownLapMin.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownLapMin.Name = "NumericUpDownLapMin"
        Me.NumericUpDownLapMin.Size = New System.Drawing.Size(150, 19)
        Me.NumericUpDownLapMin.TabIndex = 11
        Me.NumericUpDownLapMin.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'LabelLapMax
        '
        Me.LabelLapMax.AutoSize = True
        Me.LabelLapMax.Location = New System.Drawing.Point(12, 183)
        Me.LabelLapMax.Name = "LabelLapMax"
        Me.LabelLapMax.TabIndex = 12
        Me.LabelLapMax.Text = "Lap chart up to (s)"
        '
        'NumericUpDownLapMax
        '
        Me.NumericUpDownLapMax.Location = New System.Drawing.Point(152, 180)
        Me.NumericUpDownLapMax.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NumericUpDownLapMax.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownLapMax.Name = "NumericUpDownLapMax"
        Me.NumericUpDownLapMax.Size = New System.Drawing.Size(150, 19)
        Me.NumericUpDownLapMax.TabIndex = 13
        Me.NumericUpDownLapMax.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelChartRange
        '
        Me.LabelChartRange.AutoSize = True
        Me.LabelChartRange.Location = New System.Drawing.Point(12, 211)
        Me.LabelChartRange.Name = "LabelChartRange"
        Me.LabelChartRange.TabIndex = 14
        Me.LabelChartRange.Text = "Date list (days)"
        '
        'NumericUpDownChartRange
        '
        Me.NumericUpDownChartRange.Location = New System.Drawing.Point(152, 208)
        Me.NumericUpDownChartRange.Maximum = New Decimal(New Integer() {365, 0, 0, 0})
        Me.NumericUpDownChartRange.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownChartRange.Name = "NumericUpDownChartRange"
        Me.NumericUpDownChartRange.Size = New System.Drawing.Size(150, 19)
        Me.NumericUpDownChartRange.TabIndex = 15
        Me.NumericUpDownChartRange.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelAddInfo
        '
        Me.LabelAddInfo.AutoSize = True
        Me.LabelAddInfo.Location = New System.Drawing.Point(12, 239)
        Me.LabelAddInfo.Name = "LabelAddInfo"
        Me.LabelAddInfo.TabIndex = 16
        Me.LabelAddInfo.Text = "Extra column"
        '
        'ComboBoxAddInfo
        '
        Me.ComboBoxAddInfo.Location = New System.Drawing.Point(152, 236)
        Me.ComboBoxAddInfo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAddInfo.FormattingEnabled = True
        Me.ComboBoxAddInfo.Items.AddRange(New Object() {"Best 3 laps", "Average lap"})
        Me.ComboBoxAddInfo.Name = "ComboBoxAddInfo"
        Me.ComboBoxAddInfo.Size = New System.Drawing.Size(150, 19)
        Me.ComboBoxAddInfo.TabIndex = 17
        '
        'LabelDisplayData
        '
        Me.LabelDisplayData.AutoSize = True
        Me.LabelDisplayData.Location = New System.Drawing.Point(12, 267)
        Me.LabelDisplayData.Name = "LabelDisplayData"
        Me.LabelDisplayData.TabIndex = 18
        Me.LabelDisplayData.Text = "Today is"
        '
        'ComboBoxDisplayData
        '
        Me.ComboBoxDisplayData.Location = New System.Drawing.Point(152, 264)
        Me.ComboBoxDisplayData.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDisplayData.FormattingEnabled = True
        Me.ComboBoxDisplayData.Items.AddRange(New Object() {"Current date", "Start-up date"})
        Me.ComboBoxDisplayData.Name = "ComboBoxDisplayData"
        Me.ComboBoxDisplayData.Size = New System.Drawing.Size(150, 19)
        Me.ComboBoxDisplayData.TabIndex = 19
        '
        'LabelConfigPasswd
        '
        Me.LabelConfigPasswd.AutoSize = True
        Me.LabelConfigPasswd.Location = New System.Drawing.Point(330, 15)
        Me.LabelConfigPasswd.Name = "LabelConfigPasswd"
        Me.LabelConfigPasswd.TabIndex = 20
        Me.LabelConfigPasswd.Text = "Password"
        '
        'TextBoxConfigPasswd
        '
        Me.TextBoxConfigPasswd.Location = New System.Drawing.Point(470, 12)
        Me.TextBoxConfigPasswd.Name = "TextBoxConfigPasswd"
        Me.TextBoxConfigPasswd.Size = New System.Drawing.Size(150, 19)
        Me.TextBoxConfigPasswd.TabIndex = 21
        '
        'CheckBoxRegistNamePasswd
        '
        Me.CheckBoxRegistNamePasswd.AutoSize = True
        Me.CheckBoxRegistNamePasswd.Location = New System.Drawing.Point(330, 40)
        Me.CheckBoxRegistNamePasswd.Name = "CheckBoxRegistNamePasswd"
        Me.CheckBoxRegistNamePasswd.TabIndex = 22
        Me.CheckBoxRegistNamePasswd.Text = "Password for Register Name"
        Me.CheckBoxRegistNamePasswd.UseVisualStyleBackColor = True
        '
        'CheckBoxShutdownPasswd
        '
        Me.CheckBoxShutdownPasswd.AutoSize = True
        Me.CheckBoxShutdownPasswd.Location = New System.Drawing.Point(330, 68)
        Me.CheckBoxShutdownPasswd.Name = "CheckBoxShutdownPasswd"
        Me.CheckBoxShutdownPasswd.TabIndex = 23
        Me.CheckBoxShutdownPasswd.Text = "Password for closing"
        Me.CheckBoxShutdownPasswd.UseVisualStyleBackColor = True
        '
        'CheckBoxSecretMode
        '
        Me.CheckBoxSecretMode.AutoSize = True
        Me.CheckBoxSecretMode.Location = New System.Drawing.Point(330, 96)
        Me.CheckBoxSecretMode.Name = "CheckBoxSecretMode"
        Me.CheckBoxSecretMode.TabIndex = 24
        Me.CheckBoxSecretMode.Text = "Secret mode (hide hidden drivers)"
        Me.CheckBoxSecretMode.UseVisualStyleBackColor = True
        '
        'CheckBoxAdEnable
        '
        Me.CheckBoxAdEnable.AutoSize = True
        Me.CheckBoxAdEnable.Location = New System.Drawing.Point(330, 124)
        Me.CheckBoxAdEnable.Name = "CheckBoxAdEnable"
        Me.CheckBoxAdEnable.TabIndex = 25
        Me.CheckBoxAdEnable.Text = "Show messages"
        Me.CheckBoxAdEnable.UseVisualStyleBackColor = True
        '
        'CheckBoxLapMail
        '
        Me.CheckBoxLapMail.AutoSize = True
        Me.CheckBoxLapMail.Location = New System.Drawing.Point(330, 152)
        Me.CheckBoxLapMail.Name = "CheckBoxLapMail"
        Me.CheckBoxLapMail.TabIndex = 26
        Me.CheckBoxLapMail.Text = "Lap mail"
        Me.CheckBoxLapMail.UseVisualStyleBackColor = True
        '
        'LabelSmtpServer
        '
        Me.LabelSmtpServer.AutoSize = True
        Me.LabelSmtpServer.Location = New System.Drawing.Point(330, 183)
        Me.LabelSmtpServer.Name = "LabelSmtpServer"
        Me.LabelSmtpServer.TabIndex = 27
        Me.LabelSmtpServer.Text = "Mail server"
        '
        'TextBoxSmtpServer
        '
        Me.TextBoxSmtpServer.Location = New System.Drawing.Point(470, 180)
        Me.TextBoxSmtpServer.Name = "TextBoxSmtpServer"
        Me.TextBoxSmtpServer.Size = New System.Drawing.Size(150, 19)
        Me.TextBoxSmtpServer.TabIndex = 28
        '
        'LabelSmtpPort
        '
        Me.LabelSmtpPort.AutoSize = True
        Me.LabelSmtpPort.Location = New System.Drawing.Point(330, 211)
        Me.LabelSmtpPort.Name = "LabelSmtpPort"
        Me.LabelSmtpPort.TabIndex = 29
        Me.LabelSmtpPort.Text = "Mail server port"
        '
        'NumericUpDownSmtpPort
        '
        Me.NumericUpDownSmtpPort.Location = New System.Drawing.Point(470, 208)
        Me.NumericUpDownSmtpPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDownSmtpPort.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSmtpPort.Name = "NumericUpDownSmtpPort"
        Me.NumericUpDownSmtpPort.Size = New System.Drawing.Size(150, 19)
        Me.NumericUpDownSmtpPort.TabIndex = 30
        Me.NumericUpDownSmtpPort.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelMailFrom
        '
        Me.LabelMailFrom.AutoSize = True
        Me.LabelMailFrom.Location = New System.Drawing.Point(330, 239)
        Me.LabelMailFrom.Name = "LabelMailFrom"
        Me.LabelMailFrom.TabIndex = 31
        Me.LabelMailFrom.Text = "Mail from"
        '
        'TextBoxMailFrom
        '
        Me.TextBoxMailFrom.Location = New System.Drawing.Point(470, 236)
        Me.TextBoxMailFrom.Name = "TextBoxMailFrom"
        Me.TextBoxMailFrom.Size = New System.Drawing.Size(150, 19)
        Me.TextBoxMailFrom.TabIndex = 32
        '
        'LabelServiceUrl
        '
        Me.LabelServiceUrl.AutoSize = True
        Me.LabelServiceUrl.Location = New System.Drawing.Point(330, 267)
        Me.LabelServiceUrl.Name = "LabelServiceUrl"
        Me.LabelServiceUrl.TabIndex = 33
        Me.LabelServiceUrl.Text = "Web service URL"
        '
        'TextBoxServiceUrl
        '
        Me.TextBoxServiceUrl.Location = New System.Drawing.Point(470, 264)
        Me.TextBoxServiceUrl.Name = "TextBoxServiceUrl"
        Me.TextBoxServiceUrl.Size = New System.Drawing.Size(150, 19)
        Me.TextBoxServiceUrl.TabIndex = 34
        '
        'ButtonDeleteAllData
        '
        Me.ButtonDeleteAllData.Location = New System.Drawing.Point(12, 300)
        Me.ButtonDeleteAllData.Name = "ButtonDeleteAllData"
        Me.ButtonDeleteAllData.Size = New System.Drawing.Size(130, 23)
        Me.ButtonDeleteAllData.TabIndex = 35
        Me.ButtonDeleteAllData.Text = "Delete All Data..."
        Me.ButtonDeleteAllData.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(464, 300)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 36
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(545, 300)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 37
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'FormConfig
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(632, 335)
        Me.Controls.Add(Me.LabelComPort)
        Me.Controls.Add(Me.ComboBoxComPort)
        Me.Controls.Add(Me.LabelSessionTimeout)
        Me.Controls.Add(Me.NumericUpDownSessionTimeout)
        Me.Controls.Add(Me.LabelNoiseInterval)
        Me.Controls.Add(Me.NumericUpDownNoiseInterval)
        Me.Controls.Add(Me.LabelAutoDeleteMonth)
        Me.Controls.Add(Me.NumericUpDownAutoDeleteMonth)
        Me.Controls.Add(Me.LabelTrackName)
        Me.Controls.Add(Me.TextBoxTrackName)
        Me.Controls.Add(Me.LabelLapMin)
        Me.Controls.Add(Me.NumericUpDownLapMin)
        Me.Controls.Add(Me.LabelLapMax)
        Me.Controls.Add(Me.NumericUpDownLapMax)
        Me.Controls.Add(Me.LabelChartRange)
        Me.Controls.Add(Me.NumericUpDownChartRange)
        Me.Controls.Add(Me.LabelAddInfo)
        Me.Controls.Add(Me.ComboBoxAddInfo)
        Me.Controls.Add(Me.LabelDisplayData)
        Me.Controls.Add(Me.ComboBoxDisplayData)
        Me.Controls.Add(Me.LabelConfigPasswd)
        Me.Controls.Add(Me.TextBoxConfigPasswd)
        Me.Controls.Add(Me.CheckBoxRegistNamePasswd)
        Me.Controls.Add(Me.CheckBoxShutdownPasswd)
        Me.Controls.Add(Me.CheckBoxSecretMode)
        Me.Controls.Add(Me.CheckBoxAdEnable)
        Me.Controls.Add(Me.CheckBoxLapMail)
        Me.Controls.Add(Me.LabelSmtpServer)
        Me.Controls.Add(Me.TextBoxSmtpServer)
        Me.Controls.Add(Me.LabelSmtpPort)
        Me.Controls.Add(Me.NumericUpDownSmtpPort)
        Me.Controls.Add(Me.LabelMailFrom)
        Me.Controls.Add(Me.TextBoxMailFrom)
        Me.Controls.Add(Me.LabelServiceUrl)
        Me.Controls.Add(Me.TextBoxServiceUrl)
        Me.Controls.Add(Me.ButtonDeleteAllData)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormConfig"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Config"
        CType(Me.NumericUpDownSessionTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownNoiseInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownAutoDeleteMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownLapMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownLapMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownChartRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSmtpPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelComPort As System.Windows.Forms.Label
    Friend WithEvents ComboBoxComPort As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSessionTimeout As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSessionTimeout As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelNoiseInterval As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownNoiseInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelAutoDeleteMonth As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownAutoDeleteMonth As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelTrackName As System.Windows.Forms.Label
    Friend WithEvents TextBoxTrackName As System.Windows.Forms.TextBox
    Friend WithEvents LabelLapMin As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownLapMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelLapMax As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownLapMax As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelChartRange As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownChartRange As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelAddInfo As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAddInfo As System.Windows.Forms.ComboBox
    Friend WithEvents LabelDisplayData As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDisplayData As System.Windows.Forms.ComboBox
    Friend WithEvents LabelConfigPasswd As System.Windows.Forms.Label
    Friend WithEvents TextBoxConfigPasswd As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxRegistNamePasswd As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxShutdownPasswd As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSecretMode As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAdEnable As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxLapMail As System.Windows.Forms.CheckBox
    Friend WithEvents LabelSmtpServer As System.Windows.Forms.Label
    Friend WithEvents TextBoxSmtpServer As System.Windows.Forms.TextBox
    Friend WithEvents LabelSmtpPort As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSmtpPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelMailFrom As System.Windows.Forms.Label
    Friend WithEvents TextBoxMailFrom As System.Windows.Forms.TextBox
    Friend WithEvents LabelServiceUrl As System.Windows.Forms.Label
    Friend WithEvents TextBoxServiceUrl As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDeleteAllData As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

End Class
