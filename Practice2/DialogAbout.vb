Public Class DialogAbout

    Private Sub DialogAbout_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = "Version " + My.Application.Info.Version.ToString
    End Sub

    ''' <summary>
    ''' Opened by FormMain's start when the licence has expired. The registration part is shown
    ''' only for this call; the About button shows the plain dialog.
    ''' </summary>
    Public Sub LicenseMode()
        GroupBoxLicense.Visible = True
        LabelRegistResult.Text = ""

        ShowDialog()

        GroupBoxLicense.Visible = False
    End Sub

    Private Sub ButtonRegist_Click(sender As System.Object, e As System.EventArgs) Handles ButtonRegist.Click
        ' The result codes are those of FormMain.LicenseRegist.
        Select Case FormMain.LicenseRegist(TextBoxPassCode.Text)
            Case 0
                LabelRegistResult.Text = "The license was registered. Please start the program again."
            Case 1
                LabelRegistResult.Text = "The pass code is wrong."
            Case 2
                LabelRegistResult.Text = "This PC is not licensed."
            Case -1
                LabelRegistResult.Text = "No network. Please connect this PC to the internet."
        End Select
    End Sub

End Class
