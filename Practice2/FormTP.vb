Public Class FormTP

    ''' <summary>
    ''' False when the ranking's Register Name opens the form, which any driver may reach when
    ''' registNamePasswd is off. The hide flag that secret mode uses is then shown but not
    ''' changed.
    ''' </summary>
    Public mAdminMode As Boolean

    Private mTPNum As String

    Public Sub SetTPNum(ByVal pTPNum As String)
        Dim dataTableTP As New DataTable
        Dim da1 As New System.Data.SQLite.SQLiteDataAdapter("select driver_name, driver_name_sub, team, class, mail_address, data_hide from m_tp where tp_no=@tpno", FormMain.con)

        da1.SelectCommand.Parameters.AddWithValue("@tpno", CLng(pTPNum))
        da1.Fill(dataTableTP)
        da1.Dispose()

        ' A transponder without a row yet starts with empty fields.
        If dataTableTP.Rows.Count = 0 Then
            dataTableTP.Rows.Add()
        End If

        mTPNum = pTPNum
        LabelTPNum.Text = pTPNum

        With dataTableTP.Rows(0)
            TextBoxDriverName.Text = .Item("driver_name").ToString
            TextBoxDriverNameSub.Text = .Item("driver_name_sub").ToString
            TextBoxTeam.Text = .Item("team").ToString
            TextBoxClass.Text = .Item("class").ToString
            TextBoxMailAddress.Text = .Item("mail_address").ToString
            CheckBoxHide.Checked = (.Item("data_hide").ToString = "1")
        End With
    End Sub

    Private Sub FormTP_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged
        ' mAdminMode is set after SetTPNum, just before the form opens.
        CheckBoxHide.Enabled = mAdminMode
    End Sub

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        ' tp_no is the key, so the row is inserted when the transponder has none and replaced
        ' otherwise.
        Using cmd As New System.Data.SQLite.SQLiteCommand("insert or replace into m_tp(tp_no, class, driver_name, driver_name_sub, team, data_hide, mail_address) values(@tpno, @class, @driver_name, @driver_name_sub, @team, @data_hide, @mail_address)", FormMain.con)
            cmd.Parameters.AddWithValue("@tpno", CLng(mTPNum))
            cmd.Parameters.AddWithValue("@class", TextBoxClass.Text)
            cmd.Parameters.AddWithValue("@driver_name", TextBoxDriverName.Text)
            cmd.Parameters.AddWithValue("@driver_name_sub", TextBoxDriverNameSub.Text)
            cmd.Parameters.AddWithValue("@team", TextBoxTeam.Text)
            cmd.Parameters.AddWithValue("@data_hide", If(CheckBoxHide.Checked, 1, 0))
            cmd.Parameters.AddWithValue("@mail_address", TextBoxMailAddress.Text)
            cmd.ExecuteNonQuery()
        End Using

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
