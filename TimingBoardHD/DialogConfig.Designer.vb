<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogConfig
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelSortOrder = New System.Windows.Forms.Label()
        Me.ComboBoxSortOrder = New System.Windows.Forms.ComboBox()
        Me.LabelDispMode = New System.Windows.Forms.Label()
        Me.ComboBoxDispMode = New System.Windows.Forms.ComboBox()
        Me.CheckBoxTodayDataOnly = New System.Windows.Forms.CheckBox()
        Me.LabelDispRowCount = New System.Windows.Forms.Label()
        Me.NumericUpDownDispRowCount = New System.Windows.Forms.NumericUpDown()
        Me.LabelAddInfo = New System.Windows.Forms.Label()
        Me.ComboBoxAddInfo = New System.Windows.Forms.ComboBox()
        Me.LabelTrackLength = New System.Windows.Forms.Label()
        Me.NumericUpDownTrackLength = New System.Windows.Forms.NumericUpDown()
        Me.LabelSpeedUnit = New System.Windows.Forms.Label()
        Me.ComboBoxSpeedUnit = New System.Windows.Forms.ComboBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        CType(Me.NumericUpDownDispRowCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownTrackLength, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelSortOrder
        '
        Me.LabelSortOrder.Location = New System.Drawing.Point(12, 15)
        Me.LabelSortOrder.Name = "LabelSortOrder"
        Me.LabelSortOrder.Size = New System.Drawing.Size(120, 20)
        Me.LabelSortOrder.Text = "Sort order"
        '
        'ComboBoxSortOrder
        '
        Me.ComboBoxSortOrder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSortOrder.Items.AddRange(New Object() {"best_lap", "ave_lap", "cont3", "speed"})
        Me.ComboBoxSortOrder.Location = New System.Drawing.Point(140, 12)
        Me.ComboBoxSortOrder.Name = "ComboBoxSortOrder"
        Me.ComboBoxSortOrder.Size = New System.Drawing.Size(140, 20)
        Me.ComboBoxSortOrder.TabIndex = 0
        '
        'LabelDispMode
        '
        Me.LabelDispMode.Location = New System.Drawing.Point(12, 45)
        Me.LabelDispMode.Name = "LabelDispMode"
        Me.LabelDispMode.Size = New System.Drawing.Size(120, 20)
        Me.LabelDispMode.Text = "Display mode"
        '
        'ComboBoxDispMode
        '
        Me.ComboBoxDispMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDispMode.Items.AddRange(New Object() {"all", "class"})
        Me.ComboBoxDispMode.Location = New System.Drawing.Point(140, 42)
        Me.ComboBoxDispMode.Name = "ComboBoxDispMode"
        Me.ComboBoxDispMode.Size = New System.Drawing.Size(140, 20)
        Me.ComboBoxDispMode.TabIndex = 1
        '
        'CheckBoxTodayDataOnly
        '
        Me.CheckBoxTodayDataOnly.Location = New System.Drawing.Point(140, 72)
        Me.CheckBoxTodayDataOnly.Name = "CheckBoxTodayDataOnly"
        Me.CheckBoxTodayDataOnly.Size = New System.Drawing.Size(160, 20)
        Me.CheckBoxTodayDataOnly.TabIndex = 2
        Me.CheckBoxTodayDataOnly.Text = "Today's data only"
        '
        'LabelDispRowCount
        '
        Me.LabelDispRowCount.Location = New System.Drawing.Point(12, 105)
        Me.LabelDispRowCount.Name = "LabelDispRowCount"
        Me.LabelDispRowCount.Size = New System.Drawing.Size(120, 20)
        Me.LabelDispRowCount.Text = "Rows per page"
        '
        'NumericUpDownDispRowCount
        '
        Me.NumericUpDownDispRowCount.Location = New System.Drawing.Point(140, 102)
        Me.NumericUpDownDispRowCount.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDownDispRowCount.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownDispRowCount.Name = "NumericUpDownDispRowCount"
        Me.NumericUpDownDispRowCount.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDownDispRowCount.TabIndex = 3
        Me.NumericUpDownDispRowCount.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'LabelAddInfo
        '
        Me.LabelAddInfo.Location = New System.Drawing.Point(12, 135)
        Me.LabelAddInfo.Name = "LabelAddInfo"
        Me.LabelAddInfo.Size = New System.Drawing.Size(120, 20)
        Me.LabelAddInfo.Text = "Extra column"
        '
        'ComboBoxAddInfo
        '
        Me.ComboBoxAddInfo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAddInfo.Items.AddRange(New Object() {"Average lap", "Best 3 laps", "Speed"})
        Me.ComboBoxAddInfo.Location = New System.Drawing.Point(140, 132)
        Me.ComboBoxAddInfo.Name = "ComboBoxAddInfo"
        Me.ComboBoxAddInfo.Size = New System.Drawing.Size(140, 20)
        Me.ComboBoxAddInfo.TabIndex = 4
        '
        'LabelTrackLength
        '
        Me.LabelTrackLength.Location = New System.Drawing.Point(12, 165)
        Me.LabelTrackLength.Name = "LabelTrackLength"
        Me.LabelTrackLength.Size = New System.Drawing.Size(120, 20)
        Me.LabelTrackLength.Text = "Track length (m)"
        '
        'NumericUpDownTrackLength
        '
        Me.NumericUpDownTrackLength.Location = New System.Drawing.Point(140, 162)
        Me.NumericUpDownTrackLength.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDownTrackLength.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownTrackLength.Name = "NumericUpDownTrackLength"
        Me.NumericUpDownTrackLength.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDownTrackLength.TabIndex = 5
        Me.NumericUpDownTrackLength.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'LabelSpeedUnit
        '
        Me.LabelSpeedUnit.Location = New System.Drawing.Point(12, 195)
        Me.LabelSpeedUnit.Name = "LabelSpeedUnit"
        Me.LabelSpeedUnit.Size = New System.Drawing.Size(120, 20)
        Me.LabelSpeedUnit.Text = "Speed unit"
        '
        'ComboBoxSpeedUnit
        '
        Me.ComboBoxSpeedUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSpeedUnit.Items.AddRange(New Object() {"km/h", "m/h"})
        Me.ComboBoxSpeedUnit.Location = New System.Drawing.Point(140, 192)
        Me.ComboBoxSpeedUnit.Name = "ComboBoxSpeedUnit"
        Me.ComboBoxSpeedUnit.Size = New System.Drawing.Size(140, 20)
        Me.ComboBoxSpeedUnit.TabIndex = 6
        '
        'ButtonOK
        '
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.Location = New System.Drawing.Point(120, 230)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 25)
        Me.ButtonOK.TabIndex = 7
        Me.ButtonOK.Text = "OK"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(205, 230)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 25)
        Me.ButtonCancel.TabIndex = 8
        Me.ButtonCancel.Text = "Cancel"
        '
        'DialogConfig
        '
        Me.AcceptButton = Me.ButtonOK
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(300, 270)
        Me.Controls.Add(Me.LabelSortOrder)
        Me.Controls.Add(Me.ComboBoxSortOrder)
        Me.Controls.Add(Me.LabelDispMode)
        Me.Controls.Add(Me.ComboBoxDispMode)
        Me.Controls.Add(Me.CheckBoxTodayDataOnly)
        Me.Controls.Add(Me.LabelDispRowCount)
        Me.Controls.Add(Me.NumericUpDownDispRowCount)
        Me.Controls.Add(Me.LabelAddInfo)
        Me.Controls.Add(Me.ComboBoxAddInfo)
        Me.Controls.Add(Me.LabelTrackLength)
        Me.Controls.Add(Me.NumericUpDownTrackLength)
        Me.Controls.Add(Me.LabelSpeedUnit)
        Me.Controls.Add(Me.ComboBoxSpeedUnit)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ButtonCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogConfig"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Config"
        CType(Me.NumericUpDownDispRowCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownTrackLength, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents LabelSortOrder As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSortOrder As System.Windows.Forms.ComboBox
    Friend WithEvents LabelDispMode As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDispMode As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxTodayDataOnly As System.Windows.Forms.CheckBox
    Friend WithEvents LabelDispRowCount As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownDispRowCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelAddInfo As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAddInfo As System.Windows.Forms.ComboBox
    Friend WithEvents LabelTrackLength As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownTrackLength As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelSpeedUnit As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSpeedUnit As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
End Class
