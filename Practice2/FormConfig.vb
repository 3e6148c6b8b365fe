Public Class FormConfig

    ''' <summary>
    ''' The lap database, set by FormMain before the dialog opens.
    ''' </summary>
    Public Connection As System.Data.SQLite.SQLiteConnection

    ''' <summary>
    ''' The serial port of the decoder, "" when none is chosen.
    ''' </summary>
    Public Function GetComportName() As String
        Return My.Settings.comPort
    End Function

    ''' <summary>
    ''' The default instance is reused, so the settings are read again each time the dialog
    ''' opens, and a cancelled edit does not stay in the boxes.
    ''' </summary>
    Private Sub FormConfig_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged
        If Visible = False Then
            Exit Sub
        End If

        ComboBoxComPort.Items.Clear()
        ComboBoxComPort.Items.AddRange(System.IO.Ports.SerialPort.GetPortNames())

        With My.Settings
            ComboBoxComPort.Text = .comPort
            NumericUpDownSessionTimeout.Value = .sessionTimeout
            NumericUpDownNoiseInterval.Value = .noiseInterval
            NumericUpDownAutoDeleteMonth.Value = .autoDeleteMonth
            TextBoxTrackName.Text = .trackName
            NumericUpDownLapMin.Value = .lapMin
            NumericUpDownLapMax.Value = .lapMax
            NumericUpDownChartRange.Value = .chartRange
            ' FormMain treats AddInfo 0 as the three-lap column and displayData 0 as the current
            ' date; any other value is the second item.
            ComboBoxAddInfo.SelectedIndex = If(.AddInfo = 0, 0, 1)
            ComboBoxDisplayData.SelectedIndex = If(.displayData = 0, 0, 1)
            TextBoxConfigPasswd.Text = .configPasswd
            CheckBoxRegistNamePasswd.Checked = .registNamePasswd
            CheckBoxShutdownPasswd.Checked = .shutdownPasswd
            CheckBoxSecretMode.Checked = .secretMode
            CheckBoxAdEnable.Checked = .adEnable
            CheckBoxLapMail.Checked = .lapMail
            TextBoxSmtpServer.Text = .smtpServer
            NumericUpDownSmtpPort.Value = .smtpPort
            TextBoxMailFrom.Text = .mailFrom
            TextBoxServiceUrl.Text = .serviceUrl
        End With
    End Sub

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        With My.Settings
            .comPort = ComboBoxComPort.Text
            .sessionTimeout = CInt(NumericUpDownSessionTimeout.Value)
            .noiseInterval = CInt(NumericUpDownNoiseInterval.Value)
            .autoDeleteMonth = CInt(NumericUpDownAutoDeleteMonth.Value)
            .trackName = TextBoxTrackName.Text
            .lapMin = CInt(NumericUpDownLapMin.Value)
            .lapMax = CInt(NumericUpDownLapMax.Value)
            .chartRange = CInt(NumericUpDownChartRange.Value)
            .AddInfo = ComboBoxAddInfo.SelectedIndex
            .displayData = ComboBoxDisplayData.SelectedIndex
            .configPasswd = TextBoxConfigPasswd.Text
            .registNamePasswd = CheckBoxRegistNamePasswd.Checked
            .shutdownPasswd = CheckBoxShutdownPasswd.Checked
            .secretMode = CheckBoxSecretMode.Checked
            .adEnable = CheckBoxAdEnable.Checked
            .lapMail = CheckBoxLapMail.Checked
            .smtpServer = TextBoxSmtpServer.Text
            .smtpPort = CInt(NumericUpDownSmtpPort.Value)
            .mailFrom = TextBoxMailFrom.Text
            .serviceUrl = TextBoxServiceUrl.Text
            .Save()
        End With

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' FormMain.DeleteAllData backs up the lap and noise data before it deletes them.
    ''' </summary>
    Private Sub ButtonDeleteAllData_Click(sender As System.Object, e As System.EventArgs) Handles ButtonDeleteAllData.Click
        If MessageBox.Show("Delete all lap and noise data? A backup is written first.", "Delete All Data", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.Yes Then
            FormMain.DeleteAllData()
        End If
    End Sub

End Class
