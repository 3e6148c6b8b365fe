''' <summary>
''' The decoder as FormMain joins it. Each test feeds one running session of
''' driver Alice (transponder 21) and noise samples through the stand-in into FormMain's decoder,
''' behind the licence check as FormMain_Load leaves it.
''' </summary>
Public Class FormMainDecoderTests
    Implements IDisposable

    Private ReadOnly mForm As New Practice2.FormMain
    ''' <summary>
    ''' Field initialisers run in declaration order, so FormMain is built before the shared decoder
    ''' is fetched here.
    ''' </summary>
    Private ReadOnly mDecoder As Practice2.CDecoderICTag = MainDecoder()
    Private ReadOnly mStandIn As New DecoderStandIn
    ''' <summary>
    ''' LapMailSendsTheSessionLaps points smtpPort at a free local port, so the original value is
    ''' kept here for Dispose to restore.
    ''' </summary>
    Private ReadOnly mOldSmtpPort As Integer = Practice2.My.Settings.smtpPort

    Public Sub New()
        mDecoder.DBDeleteAllLapData()
        mDecoder.DBDeleteAllNoiseData()
        ' m_tp is left with only transponder 21, so Alice is the only named driver and fills the
        ' first ranking row.
        Sql("delete from m_tp")
        Sql("insert into m_tp(tp_no, class, driver_name) values(21, 'GT', 'Alice')")
        ' The port is connected and the race started before any line is sent, so every passing
        ' below is taken in.
        Assert.True(mDecoder.SerialConnect(mStandIn.Port))
        mDecoder.RaceStart(Nothing)
        CallPrivate(mForm, "InitItems")
        ' Drops what earlier tests left in the queues.
        CallPrivate(mForm, "TimerUpdateClock_Tick", Nothing, EventArgs.Empty)

        ' Noise 20 40 within 60 s (noiseInterval) make one noise_data row, which 30 closes.
        Dim passings() As String = SessionPassings(21, 5000)
        ' The passings go in two batches, so the noise samples reach the decoder between passings
        ' 4 and 5 and between passings 5 and 6.
        mStandIn.Send(passings.Take(4).ToArray())
        mStandIn.Send("N,100000,20", passings(4), "N,130000,40", "N,161000,30", passings(5))
        ' The decoder stores passings asynchronously, so the constructor waits for all six rows:
        ' lap 0 plus five laps.
        WaitFor(Function() CLng(Sql("select count(*) from session_d")) = 6, "6 passings")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Practice2.My.Settings.smtpPort = mOldSmtpPort
        Practice2.My.Settings.lapMail = False
        mDecoder.SerialClose()
        mStandIn.Dispose()
        mForm.Dispose()
    End Sub

    Private Function Sql(pSql As String, ParamArray pValues() As Object) As Object
        Return Scalar(Practice2.FormMain.con, pSql, pValues)
    End Function

    ''' <summary>A view timer tick, then a click on the first driver of the ranking.</summary>
    Private Sub ShowFirstDriver()
        mDecoder.DirtyFlg = True
        CallPrivate(mForm, "TimerUpdateView1_Tick", Nothing, EventArgs.Empty)
        mForm.DataGridView1.Rows(0).Selected = True
        ' The handler gets Nothing for both arguments and must work from the row selected just
        ' above.
        CallPrivate(mForm, "DataGridView1_CellMouseClick", Nothing, Nothing)
    End Sub

    <Fact>
    Public Sub LiveTimingShowsPassingsMarqueeAndClock()
        CallPrivate(mForm, "TimerUpdateClock_Tick", Nothing, EventArgs.Empty)

        With mForm.DataGridViewPass
            ' Six passings give five laps. Rows(4) is the last lap, 33.000, from 32.000 30.500
            ' 31.000 29.800 33.000.
            Assert.Equal(5, .Rows.Count)
            Assert.Equal("GT Alice 33.000", String.Join(" ", .Rows(4).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value)))
        End With
        ' 29.800 is the fourth lap, the fastest of the five.
        Assert.Equal(" Alice Best Lap 29.800", mForm.TextBoxMarquee.Text)
        Assert.Matches("^\d\d:\d\d:\d\d$", mForm.TextBoxMainClock.Text)
        ' The text shows the last noise sample sent, 30 at 161000.
        Assert.Equal("Noise 30", mForm.TextBoxNoise.Text)
    End Sub

    <Fact>
    Public Sub RankingSessionsLapsAndLapChartsShowTheData()
        ShowFirstDriver()

        ' The best three in a row are laps 2 to 4: (30.500 + 31.000 + 29.800) / 3 = 30.433.
        Assert.Equal("21 Alice 29.8 30.433 R", String.Join(" ", {"TPNum", "Driver", "BestLap", "Cont3", "R"}.Select(Function(c) mForm.DataGridView1.Rows(0).Cells(c).Value)))
        Assert.Equal("5 4", String.Join(" ", {"Laps", "at"}.Select(Function(c) mForm.DataGridView2.Rows(0).Cells(c).Value)))
        ' There are six rows, laps 0 to 5. The last row carries the session's three-lap best and
        ' its average of 156.300 / 5 = 31.260.
        Assert.Equal(6, mForm.DataGridView3.Rows.Count)
        Assert.Equal("30.433 31.260", mForm.DataGridView3.Rows(5).Cells("Cont3").Value & " " & mForm.DataGridView3.Rows(5).Cells("AveLap").Value)
        Assert.Equal({29.8, 30.433}, {mForm.ChartLap2.Series(0).Points(0).YValues(0), mForm.ChartLap2.Series(1).Points(0).YValues(0)})
        ' There are five points, one per lap, with lap 0 left out.
        Assert.Equal(5, mForm.ChartLap3.Series(0).Points.Count)
    End Sub

    <Fact>
    Public Sub BestLapAndNoiseChartsShowTheData()
        CallPrivate(mForm, "ButtonBLChart_Click", Nothing, EventArgs.Empty)
        CallPrivate(mForm, "ButtonNoiseChartUpdate_Click", Nothing, EventArgs.Empty)

        Assert.Equal("Alice 29.8", mForm.ChartBL.Series(0).LegendText & " " & mForm.ChartBL.Series(0).Points(0).YValues(0))
        ' The noise row closed by the sample 30 holds 20 and 40: maximum 40, minimum 20, average
        ' (20 + 40) / 2 = 30.
        Assert.Equal("40 20 30", String.Join(" ", {"Noise Max", "Noise Min", "Noise Ave"}.Select(Function(s) mForm.ChartNoise.Series(s).Points.Last().YValues(0))))
        ' There is one signal-strength point per passing fed, six in all.
        Assert.Equal(6, mForm.ChartNoise.Series("Signal Strength").Points.Count)
    End Sub

    <Fact>
    Public Sub ClosingClosesPortSessionsAndDatabases()
        Dim texts As New List(Of String)
        Using answer As Timer = AnswerDialogs(DialogResult.Yes, texts)
            CallPrivate(mForm, "FormMain_FormClosing", mForm, New FormClosingEventArgs(CloseReason.UserClosing, False))
        End Using

        ' Only the closing confirmation appears. shutdownPasswd is not set in this class, so no
        ' password dialog comes first.
        Assert.Equal({Practice2.My.Resources.MainString2}, texts)
        Assert.False(mDecoder.DecoderConnected)
        Assert.Equal(ConnectionState.Closed, mDecoder.DBConnectionLap.State)
        Assert.Equal(ConnectionState.Closed, mDecoder.DBConnectionNoise.State)
        ' After closing, no session in the lap database is left running.
        Assert.Equal(0L, Scalar(MainDecoder().DBConnectionLap, "select sum(run_flg) from session_h"))
    End Sub

    <Fact>
    Public Sub LapMailSendsTheSessionLaps()
        Dim texts As New List(Of String)
        ' Binding port 0 lets the system pick a free port. The listener is stopped at once so the
        ' mail server can take that port.
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Practice2.My.Settings.smtpPort = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
        Practice2.My.Settings.lapMail = True
        ShowFirstDriver()

        ' No mail address kept with the transponder: no mail.
        Assert.False(mDecoder.LapMailNow(CInt(Sql("select session_id from session_h"))))

        Sql("update m_tp set mail_address='alice@example.com'")
        ' Python's smtpd DebuggingServer prints each mail it receives to standard output instead
        ' of delivering it. -u keeps that output unbuffered so it reaches the redirected pipe.
        Dim server As Process = Process.Start(New ProcessStartInfo("python3", "-u -W ignore -m smtpd -n -c DebuggingServer 127.0.0.1:" & Practice2.My.Settings.smtpPort) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            ' The server starts asynchronously, so the mail is sent only once a TCP connection to
            ' its port succeeds.
            WaitFor(Function()
                        Try
                            Using client As New Net.Sockets.TcpClient("127.0.0.1", Practice2.My.Settings.smtpPort)
                            End Using
                            Return True
                        Catch ex As Net.Sockets.SocketException
                            Return False
                        End Try
                    End Function, "the mail server")
            Using answer As Timer = AnswerDialogs(DialogResult.OK, texts)
                CallPrivate(mForm, "ToolStripMenuMailSend_Click", Nothing, EventArgs.Empty)
            End Using
        Finally
            ' Killing the server in Finally ends it even when the send fails. It also closes its
            ' output, so the ReadToEnd below returns.
            server.Kill()
        End Try

        Assert.Equal({Practice2.My.Resources.MainString13}, texts)
        Dim mail As String = server.StandardOutput.ReadToEnd()
        Assert.Contains("alice@example.com", mail)
        Assert.Contains("4\t29.800", mail)
    End Sub

End Class
