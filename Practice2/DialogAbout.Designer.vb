<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogAbout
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
        Me.LabelProductName = New System.Windows.Forms.Label()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.LabelLicense = New System.Windows.Forms.Label()
        Me.GroupBoxLicense = New System.Windows.Forms.GroupBox()
        Me.LabelPassCode = New System.Windows.Forms.Label()
        Me.TextBoxPassCode = New System.Windows.Forms.TextBox()
        Me.ButtonRegist = New System.Windows.Forms.Button()
        Me.LabelRegistResult = New System.Windows.Forms.Label()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.GroupBoxLicense.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelProductName
        '
        Me.LabelProductName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelProductName.Location = New System.Drawing.Point(12, 12)
        Me.LabelProductName.Name = "LabelProductName"
        Me.LabelProductName.Size = New System.Drawing.Size(356, 20)
        Me.LabelProductName.TabIndex = 0
        Me.LabelProductName.Text = "Product Name"
        '
        'LabelVersion
        '
        Me.LabelVersion.Location = New System.Drawing.Point(12, 38)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(356, 16)
        Me.LabelVersion.TabIndex = 1
        Me.LabelVersion.Text = "Version"
        '
        'LabelLicense
        '
        Me.LabelLicense.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelLicense.Location = New System.Drawing.Point(12, 62)
        Me.LabelLicense.Name = "LabelLicense"
        Me.LabelLicense.Size = New System.Drawing.Size(356, 60)
        Me.LabelLicense.TabIndex = 2
        '
        'GroupBoxLicense
        '
        Me.GroupBoxLicense.Controls.Add(Me.LabelPassCode)
        Me.GroupBoxLicense.Controls.Add(Me.TextBoxPassCode)
        Me.GroupBoxLicense.Controls.Add(Me.ButtonRegist)
        Me.GroupBoxLicense.Controls.Add(Me.LabelRegistResult)
        Me.GroupBoxLicense.Location = New System.Drawing.Point(12, 130)
        Me.GroupBoxLicense.Name = "GroupBoxLicense"
        Me.GroupBoxLicense.Size = New System.Drawing.Size(356, 80)
        Me.GroupBoxLicense.TabIndex = 3
        Me.GroupBoxLicense.TabStop = False
        Me.GroupBoxLicense.Text = "License Registration"
        Me.GroupBoxLicense.Visible = False
        '
        'LabelPassCode
        '
        Me.LabelPassCode.AutoSize = True
        Me.LabelPassCode.Location = New System.Drawing.Point(8, 24)
        Me.LabelPassCode.Name = "LabelPassCode"
        Me.LabelPassCode.Size = New System.Drawing.Size(59, 12)
        Me.LabelPassCode.TabIndex = 0
        Me.LabelPassCode.Text = "Pass Code"
        '
        'TextBoxPassCode
        '
        Me.TextBoxPassCode.Location = New System.Drawing.Point(80, 21)
        Me.TextBoxPassCode.Name = "TextBoxPassCode"
        Me.TextBoxPassCode.Size = New System.Drawing.Size(180, 19)
        Me.TextBoxPassCode.TabIndex = 1
        '
        'ButtonRegist
        '
        Me.ButtonRegist.Location = New System.Drawing.Point(270, 19)
        Me.ButtonRegist.Name = "ButtonRegist"
        Me.ButtonRegist.Size = New System.Drawing.Size(75, 23)
        Me.ButtonRegist.TabIndex = 2
        Me.ButtonRegist.Text = "Register"
        Me.ButtonRegist.UseVisualStyleBackColor = True
        '
        'LabelRegistResult
        '
        Me.LabelRegistResult.ForeColor = System.Drawing.Color.Red
        Me.LabelRegistResult.Location = New System.Drawing.Point(8, 50)
        Me.LabelRegistResult.Name = "LabelRegistResult"
        Me.LabelRegistResult.Size = New System.Drawing.Size(340, 24)
        Me.LabelRegistResult.TabIndex = 3
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(293, 218)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 4
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'DialogAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.OK_Button
        Me.ClientSize = New System.Drawing.Size(380, 253)
        Me.Controls.Add(Me.LabelProductName)
        Me.Controls.Add(Me.LabelVersion)
        Me.Controls.Add(Me.LabelLicense)
        Me.Controls.Add(Me.GroupBoxLicense)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        Me.GroupBoxLicense.ResumeLayout(False)
        Me.GroupBoxLicense.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelProductName As System.Windows.Forms.Label
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents LabelLicense As System.Windows.Forms.Label
    Friend WithEvents GroupBoxLicense As System.Windows.Forms.GroupBox
    Friend WithEvents LabelPassCode As System.Windows.Forms.Label
    Friend WithEvents TextBoxPassCode As System.Windows.Forms.TextBox
    Friend WithEvents ButtonRegist As System.Windows.Forms.Button
    Friend WithEvents LabelRegistResult As System.Windows.Forms.Label
    Friend WithEvents OK_Button As System.Windows.Forms.Button

End Class
