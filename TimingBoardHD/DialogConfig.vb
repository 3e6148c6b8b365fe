''' <summary>
''' Loads the board settings into the dialog's controls and, on OK, writes the edited values back to
''' My.Settings and saves them, ready for FormMain to read.
''' </summary>
Public Class DialogConfig

    Private Sub DialogConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ComboBoxSortOrder.SelectedItem = My.Settings.SortOrder
        Me.ComboBoxDispMode.SelectedItem = My.Settings.DispMode
        Me.CheckBoxTodayDataOnly.Checked = My.Settings.TodayDataOnly
        Me.NumericUpDownDispRowCount.Value = My.Settings.DispRowCount
        ' AddInfo is stored by index, so the list order must stay AveLap, ContBest, Speed to match
        ' what WriteBoard reads.
        Me.ComboBoxAddInfo.SelectedIndex = My.Settings.AddInfo
        Me.NumericUpDownTrackLength.Value = My.Settings.TrackLength
        Me.ComboBoxSpeedUnit.SelectedIndex = My.Settings.SpeedUnit
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' GetResult only builds its ordering for best_lap, ave_lap, cont3 or speed, so the item
        ' chosen here must be one of them.
        My.Settings.SortOrder = Me.ComboBoxSortOrder.SelectedItem
        My.Settings.DispMode = Me.ComboBoxDispMode.SelectedItem
        My.Settings.TodayDataOnly = Me.CheckBoxTodayDataOnly.Checked
        My.Settings.DispRowCount = Me.NumericUpDownDispRowCount.Value
        My.Settings.AddInfo = Me.ComboBoxAddInfo.SelectedIndex
        My.Settings.TrackLength = Me.NumericUpDownTrackLength.Value
        My.Settings.SpeedUnit = Me.ComboBoxSpeedUnit.SelectedIndex
        My.Settings.Save()
    End Sub

End Class
