Public Class FormSplash

    ''' <summary>
    ''' FormMain sets the step text between long calls on the UI thread, so the label is painted
    ''' at once instead of waiting for a message loop.
    ''' </summary>
    Private Sub LabelStat_TextChanged(sender As Object, e As System.EventArgs) Handles LabelStat.TextChanged
        LabelStat.Refresh()
    End Sub

End Class
