Public Class DialogConfigPasswd

    ''' <summary>
    ''' The default instance is reused for every guarded action, so the last password typed is
    ''' cleared each time the dialog opens. The callers read the box after it closes.
    ''' </summary>
    Private Sub DialogConfigPasswd_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then
            TextBoxPassword.Clear()
            TextBoxPassword.Focus()
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
