<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTP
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
        Me.LabelTPNumCaption = New System.Windows.Forms.Label()
        Me.LabelTPNum = New System.Windows.Forms.Label()
        Me.LabelDriverName = New System.Windows.Forms.Label()
        Me.TextBoxDriverName = New System.Windows.Forms.TextBox()
        Me.LabelDriverNameSub = New System.Windows.Forms.Label()
        Me.TextBoxDriverNameSub = New System.Windows.Forms.TextBox()
        Me.LabelTeam = New System.Windows.Forms.Label()
        Me.TextBoxTeam = New System.Windows.Forms.TextBox()
        Me.LabelClass = New System.Windows.Forms.Label()
        Me.TextBoxClass = New System.Windows.Forms.TextBox()
        Me.LabelMailAddress = New System.Windows.Forms.Label()
        Me.TextBoxMailAddress = New System.Windows.Forms.TextBox()
        Me.CheckBoxHide = New System.Windows.Forms.CheckBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelTPNumCaption
        '
        Me.LabelTPNumCaption.AutoSize = True
        Me.LabelTPNumCaption.Location = New System.Drawing.Point(12, 15)
        Me.LabelTPNumCaption.Name = "LabelTPNumCaption"
        Me.LabelTPNumCaption.TabIndex = 0
        Me.LabelTPNumCaption.Text = "Transponder"
        '
        'LabelTPNum
        '
        Me.LabelTPNum.AutoSize = True
        Me.LabelTPNum.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelTPNum.Location = New System.Drawing.Point(110, 15)
        Me.LabelTPNum.Name = "LabelTPNum"
        Me.LabelTPNum.TabIndex = 1
        Me.LabelTPNum.Text = "0"
        '
        'LabelDriverName
        '
        Me.LabelDriverName.AutoSize = True
        Me.LabelDriverName.Location = New System.Drawing.Point(12, 43)
        Me.LabelDriverName.Name = "LabelDriverName"
        Me.LabelDriverName.TabIndex = 2
        Me.LabelDriverName.Text = "Driver name"
        '
        'TextBoxDriverName
        '
        Me.TextBoxDriverName.Location = New System.Drawing.Point(110, 40)
        Me.TextBoxDriverName.Name = "TextBoxDriverName"
        Me.TextBoxDriverName.Size = New System.Drawing.Size(200, 19)
        Me.TextBoxDriverName.TabIndex = 3
        '
        'LabelDriverNameSub
        '
        Me.LabelDriverNameSub.AutoSize = True
        Me.LabelDriverNameSub.Location = New System.Drawing.Point(12, 71)
        Me.LabelDriverNameSub.Name = "LabelDriverNameSub"
        Me.LabelDriverNameSub.TabIndex = 4
        Me.LabelDriverNameSub.Text = "Sub name"
        '
        'TextBoxDriverNameSub
        '
        Me.TextBoxDriverNameSub.Location = New System.Drawing.Point(110, 68)
        Me.TextBoxDriverNameSub.Name = "TextBoxDriverNameSub"
        Me.TextBoxDriverNameSub.Size = New System.Drawing.Size(200, 19)
        Me.TextBoxDriverNameSub.TabIndex = 5
        '
        'LabelTeam
        '
        Me.LabelTeam.AutoSize = True
        Me.LabelTeam.Location = New System.Drawing.Point(12, 99)
        Me.LabelTeam.Name = "LabelTeam"
        Me.LabelTeam.TabIndex = 6
        Me.LabelTeam.Text = "Team"
        '
        'TextBoxTeam
        '
        Me.TextBoxTeam.Location = New System.Drawing.Point(110, 96)
        Me.TextBoxTeam.Name = "TextBoxTeam"
        Me.TextBoxTeam.Size = New System.Drawing.Size(200, 19)
        Me.TextBoxTeam.TabIndex = 7
        '
        'LabelClass
        '
        Me.LabelClass.AutoSize = True
        Me.LabelClass.Location = New System.Drawing.Point(12, 127)
        Me.LabelClass.Name = "LabelClass"
        Me.LabelClass.TabIndex = 8
        Me.LabelClass.Text = "Class"
        '
        'TextBoxClass
        '
        Me.TextBoxClass.Location = New System.Drawing.Point(110, 124)
        Me.TextBoxClass.Name = "TextBoxClass"
        Me.TextBoxClass.Size = New System.Drawing.Size(200, 19)
        Me.TextBoxClass.TabIndex = 9
        '
        'LabelMailAddress
        '
        Me.LabelMailAddress.AutoSize = True
        Me.LabelMailAddress.Location = New System.Drawing.Point(12, 155)
        Me.LabelMailAddress.Name = "LabelMailAddress"
        Me.LabelMailAddress.TabIndex = 10
        Me.LabelMailAddress.Text = "Mail address"
        '
        'TextBoxMailAddress
        '
        Me.TextBoxMailAddress.Location = New System.Drawing.Point(110, 152)
        Me.TextBoxMailAddress.Name = "TextBoxMailAddress"
        Me.TextBoxMailAddress.Size = New System.Drawing.Size(200, 19)
        Me.TextBoxMailAddress.TabIndex = 11
        '
        'CheckBoxHide
        '
        Me.CheckBoxHide.AutoSize = True
        Me.CheckBoxHide.Location = New System.Drawing.Point(110, 180)
        Me.CheckBoxHide.Name = "CheckBoxHide"
        Me.CheckBoxHide.TabIndex = 12
        Me.CheckBoxHide.Text = "Hide in secret mode"
        Me.CheckBoxHide.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(154, 212)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 13
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(235, 212)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 14
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'FormTP
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(322, 247)
        Me.Controls.Add(Me.LabelTPNumCaption)
        Me.Controls.Add(Me.LabelTPNum)
        Me.Controls.Add(Me.LabelDriverName)
        Me.Controls.Add(Me.TextBoxDriverName)
        Me.Controls.Add(Me.LabelDriverNameSub)
        Me.Controls.Add(Me.TextBoxDriverNameSub)
        Me.Controls.Add(Me.LabelTeam)
        Me.Controls.Add(Me.TextBoxTeam)
        Me.Controls.Add(Me.LabelClass)
        Me.Controls.Add(Me.TextBoxClass)
        Me.Controls.Add(Me.LabelMailAddress)
        Me.Controls.Add(Me.TextBoxMailAddress)
        Me.Controls.Add(Me.CheckBoxHide)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTP"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Register Name"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelTPNumCaption As System.Windows.Forms.Label
    Friend WithEvents LabelTPNum As System.Windows.Forms.Label
    Friend WithEvents LabelDriverName As System.Windows.Forms.Label
    Friend WithEvents TextBoxDriverName As System.Windows.Forms.TextBox
    Friend WithEvents LabelDriverNameSub As System.Windows.Forms.Label
    Friend WithEvents TextBoxDriverNameSub As System.Windows.Forms.TextBox
    Friend WithEvents LabelTeam As System.Windows.Forms.Label
    Friend WithEvents TextBoxTeam As System.Windows.Forms.TextBox
    Friend WithEvents LabelClass As System.Windows.Forms.Label
    Friend WithEvents TextBoxClass As System.Windows.Forms.TextBox
    Friend WithEvents LabelMailAddress As System.Windows.Forms.Label
    Friend WithEvents TextBoxMailAddress As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxHide As System.Windows.Forms.CheckBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

End Class
