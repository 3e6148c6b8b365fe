''' <summary>
''' Shows one stored lap's time and OK/NG status and lets the user change that status. SetLap must
''' run before the dialog opens: it reads the lap through FormMain's shared connection and keeps the
''' session and lap keys in fields. The button handler reuses those keys to update error_flg, then
''' has CDecoder_Base.UpdateSessionH recompute the session before closing with OK.
''' </summary>
Public Class FormLap

    Private mSessionId As String
    Private mLap As String

    Public Sub SetLap(ByVal pSessionId As String, ByVal pLap As String)
        Dim dataTableLap As New DataTable
        ' lap_time is stored in milliseconds, so 31250 becomes 31.25 and shows as 31.250.
        Dim da1 As New System.Data.SQLite.SQLiteDataAdapter("select cast(lap_time as real)/1000 LapTime, case when error_flg=0 then 'OK' else 'NG' end Stat from session_d where session_id=@sessionid and lap=@lap", FormMain.con)

        da1.SelectCommand.Parameters.AddWithValue("@sessionid", CLng(pSessionId))
        da1.SelectCommand.Parameters.AddWithValue("@lap", CLng(pLap))
        da1.Fill(dataTableLap)
        da1.Dispose()

        mSessionId = pSessionId
        mLap = pLap

        LabelLap.Text = pLap
        ' When no lap matches both keys, the table is empty and Rows(0) throws.
        LabelLapTime.Text = CType(dataTableLap.Rows(0)("LapTime"), Double).ToString("0.000")
        LabelStat.Text = CType(dataTableLap.Rows(0)("Stat"), String)
    End Sub

    ''' <summary>
    ''' NG marks the lap as a false or missed reading (error_flg 1), OK takes it back. The
    ''' session figures are then recomputed from its laps.
    ''' </summary>
    Private Sub ButtonMark_Click(sender As System.Object, e As System.EventArgs) Handles ButtonNG.Click, ButtonOK.Click
        Using cmd As New System.Data.SQLite.SQLiteCommand("update session_d set error_flg=@errorflg where session_id=@sessionid and lap=@lap", FormMain.con)
            cmd.Parameters.AddWithValue("@errorflg", If(sender Is ButtonNG, 1, 0))
            cmd.Parameters.AddWithValue("@sessionid", CLng(mSessionId))
            cmd.Parameters.AddWithValue("@lap", CLng(mLap))
            cmd.ExecuteNonQuery()
        End Using

        ' This runs after the update, so the recomputed session figures include the new flag.
        CDecoder_Base.UpdateSessionH(FormMain.con, CLng(mSessionId))

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
