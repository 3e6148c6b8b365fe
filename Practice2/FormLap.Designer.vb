<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLap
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
        Me.LabelLapCaption = New System.Windows.Forms.Label()
        Me.LabelLap = New System.Windows.Forms.Label()
        Me.LabelLapTimeCaption = New System.Windows.Forms.Label()
        Me.LabelLapTime = New System.Windows.Forms.Label()
        Me.LabelStatCaption = New System.Windows.Forms.Label()
        Me.LabelStat = New System.Windows.Forms.Label()
        Me.ButtonNG = New System.Windows.Forms.Button()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelLapCaption
        '
        Me.LabelLapCaption.AutoSize = True
        Me.LabelLapCaption.Location = New System.Drawing.Point(12, 15)
        Me.LabelLapCaption.Name = "LabelLapCaption"
        Me.LabelLapCaption.TabIndex = 0
        Me.LabelLapCaption.Text = "Lap"
        '
        'LabelLap
        '
        Me.LabelLap.AutoSize = True
        Me.LabelLap.Location = New System.Drawing.Point(90, 15)
        Me.LabelLap.Name = "LabelLap"
        Me.LabelLap.TabIndex = 1
        Me.LabelLap.Text = "0"
        '
        'LabelLapTimeCaption
        '
        Me.LabelLapTimeCaption.AutoSize = True
        Me.LabelLapTimeCaption.Location = New System.Drawing.Point(12, 40)
        Me.LabelLapTimeCaption.Name = "LabelLapTimeCaption"
        Me.LabelLapTimeCaption.TabIndex = 2
        Me.LabelLapTimeCaption.Text = "Lap time"
        '
        'LabelLapTime
        '
        Me.LabelLapTime.AutoSize = True
        Me.LabelLapTime.Location = New System.Drawing.Point(90, 40)
        Me.LabelLapTime.Name = "LabelLapTime"
        Me.LabelLapTime.TabIndex = 3
        Me.LabelLapTime.Text = "0.000"
        '
        'LabelStatCaption
        '
        Me.LabelStatCaption.AutoSize = True
        Me.LabelStatCaption.Location = New System.Drawing.Point(12, 65)
        Me.LabelStatCaption.Name = "LabelStatCaption"
        Me.LabelStatCaption.TabIndex = 4
        Me.LabelStatCaption.Text = "Status"
        '
        'LabelStat
        '
        Me.LabelStat.AutoSize = True
        Me.LabelStat.Location = New System.Drawing.Point(90, 65)
        Me.LabelStat.Name = "LabelStat"
        Me.LabelStat.TabIndex = 5
        Me.LabelStat.Text = "OK"
        '
        'ButtonNG
        '
        Me.ButtonNG.Location = New System.Drawing.Point(12, 95)
        Me.ButtonNG.Name = "ButtonNG"
        Me.ButtonNG.Size = New System.Drawing.Size(75, 23)
        Me.ButtonNG.TabIndex = 6
        Me.ButtonNG.Text = "NG"
        Me.ButtonNG.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(93, 95)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOK.TabIndex = 7
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(174, 95)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 8
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'FormLap
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(261, 130)
        Me.Controls.Add(Me.LabelLapCaption)
        Me.Controls.Add(Me.LabelLap)
        Me.Controls.Add(Me.LabelLapTimeCaption)
        Me.Controls.Add(Me.LabelLapTime)
        Me.Controls.Add(Me.LabelStatCaption)
        Me.Controls.Add(Me.LabelStat)
        Me.Controls.Add(Me.ButtonNG)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormLap"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "LAP Edit"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelLapCaption As System.Windows.Forms.Label
    Friend WithEvents LabelLap As System.Windows.Forms.Label
    Friend WithEvents LabelLapTimeCaption As System.Windows.Forms.Label
    Friend WithEvents LabelLapTime As System.Windows.Forms.Label
    Friend WithEvents LabelStatCaption As System.Windows.Forms.Label
    Friend WithEvents LabelStat As System.Windows.Forms.Label
    Friend WithEvents ButtonNG As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

End Class
