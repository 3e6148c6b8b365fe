' Main window of a practice lap-timing program. On load it refuses a second running copy, opens
' the lap database through the shared decoder, opens the serial port, checks the license and
' starts its timers. A clock timer empties the decoder's marquee and passing queues into the
' screen. A view timer rebuilds three linked grids whenever the decoder's DirtyFlg is set: a
' per-transponder ranking, the selected transponder's sessions, and the laps of the selected
' session, each with its chart. Selection flows downward: the TPNum picked in the first grid feeds
' UpdateView2, and the session_id picked in the second feeds UpdateView3, so refreshes must run in
' that order. Other tabs build best-lap and noise charts on demand, and closing the form saves
' settings, closes the port, forces open sessions to time out and closes the database last.
Imports System.Security.Cryptography.X509Certificates
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data.SQLite

Public Class FormMain
    ''' <summary>
    ''' Shared, so it exists before any instance field initializer runs; the license, logger and the
    ''' shared con field below all take its DBConnectionLap at construction.
    ''' </summary>
    Private Shared mDecoder As New CDecoderICTag(CDecoder_Base.AppModeType.amPractice)
    ''' <summary>
    ''' Computed once when the form is built, in the same "yyyy-MM-dd HH:mm:ss" shape as
    ''' session_start_time. The displayData &lt;&gt; 0 query branches compare against this fixed
    ''' midnight, so they keep using the start-up day even if the program runs past midnight.
    ''' </summary>
    Private TodayStr As String = DateTime.Today.ToString("yyyy-MM-dd 00:00:00")
    ''' <summary>
    ''' License checks and SetLastUse work through the same lap database connection as the decoder.
    ''' </summary>
    Private mLicense As New CLicense(mDecoder.DBConnectionLap, CLicense.AppCodeType.Practice)
    ''' <summary>
    ''' The logger is given the license object, and it reports status lines such as PG START/RUN/END
    ''' and the error codes used throughout this form.
    ''' </summary>
    Private mLogger As New CLogger(mLicense, mDecoder.DBConnectionLap, CLogger.AppCodeType.Practice)
    Private mPCInfo As New CPCInfo
    ''' <summary>
    ''' Marquee and advertising texts come from this object, chosen by the PC's current culture
    ''' name.
    ''' </summary>
    Private mAddMsg As New CAddMsg(mPCInfo.CurrentCultureName, CAddMsg.AppCodeType.Practice)

    ''' <summary>
    ''' Backing tables for the ranking, session and lap grids. They are kept for the life of the
    ''' form and refilled with Rows.Clear followed by Fill, so grid bindings and column layout
    ''' survive each refresh.
    ''' </summary>
    Dim dataTable1 As New DataTable
    Dim dataTable2 As New DataTable
    Dim dataTable3 As New DataTable
    ''' <summary>
    ''' Scratch table shared by every combo-box list loader (main class list, best-lap date list,
    ''' best-lap class list); each loader clears it before filling.
    ''' </summary>
    Dim dataTableBL0 As New DataTable
    Dim dataTableBL1 As New DataTable
    Dim dataTableBL2 As New DataTable
    ''' <summary>
    ''' dataTableNoise is filled twice per noise chart update, from two different databases.
    ''' dataTableNoise0 only feeds the noise date list.
    ''' </summary>
    Dim dataTableNoise As New DataTable
    Dim dataTableNoise0 As New DataTable

    ''' <summary>
    ''' True after the user clicks a session row, so UpdateView2 restores that row and scroll
    ''' position. False makes UpdateView2 jump to the newest session; a click in the ranking grid
    ''' resets it.
    ''' </summary>
    Dim dataGridClicked2 As Boolean = False
    ''' <summary>
    ''' Remembers that the selected ranking row was running on the previous refresh, so one more
    ''' session refresh happens on the tick after the run flag drops and the final session values
    ''' are shown.
    ''' </summary>
    Dim dataGridUpdateLast As Boolean = False

    ''' <summary>
    ''' When True, UpdateView3 keeps the earlier lap selection; both grid click handlers set it
    ''' False, which makes UpdateView3 select and scroll to the last lap.
    ''' </summary>
    Dim dataGridClicked3 As Boolean = False

    ''' <summary>
    ''' Public shared handle to the decoder's lap connection for other forms.
    ''' </summary>
    Public Shared con As SQLiteConnection = mDecoder.DBConnectionLap


    ''' <summary>
    ''' Startup order matters: the database must be open before old data is deleted and before any
    ''' view query runs, and the serial result only decides whether RaceStart is called. A failed
    ''' port still lets the form start, while any failed license check ends the process with exit
    ''' code -1.
    ''' </summary>
    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim okflg As Boolean = True
        Dim comErr As Boolean = False

        '二重起動チェック　既にStartしている場合は終了
        If PrevInstance() Then
            ' PrevInstance counts processes sharing this executable's process name; a second copy
            ' shows the message and exits at once with code 0.
            MessageBox.Show(My.Resources.MainString3)
            Environment.Exit(0)
            okflg = False
        End If

        Me.Refresh()
        FormSplash.Show()

        FormSplash.LabelStat.Text = "LAP DB Open..."
        ' Opens the lap database; every SQLiteDataAdapter in this form uses
        ' mDecoder.DBConnectionLap or DBConnectionNoise and needs it open.
        mDecoder.DBOpen()

        FormSplash.LabelStat.Text = "Delete Old Data..."
        ' Old lap data is purged using the autoDeleteMonth setting before anything is displayed,
        ' so the first ranking never shows rows that are about to be removed.
        mDecoder.DeleteLapDataEarlier(My.Settings.autoDeleteMonth)

        '最後にシリアルの状態変更
        FormSplash.LabelStat.Text = "Decoder Port Open..."
        ' A failed connect is only recorded in comErr; later it skips RaceStart but does not stop
        ' the form from loading.
        If mDecoder.SerialConnect(FormConfig.GetComportName) = False Then
            comErr = True
        End If

        FormSplash.LabelStat.Text = "load logo..."

        ' A relative path, so the logo is looked up in the process working directory and silently
        ' skipped when absent.
        If System.IO.File.Exists("logo.png") = True Then
            PictureBoxLogo.Load("logo.png")
        End If


        'データのロード この時点で更新させても意味なし
        FormSplash.LabelStat.Text = "load data..."

        'ライセンスキーのチェック
        FormSplash.LabelStat.Text = "Check License..."

        'ネットワークの状態をチェックしフラグ設定
        If CNetwork.IsInternetConnected() Then
            ' Initial network indicator colour; TimerPostStatus_Tick overwrites it on every tick
            ' from the result of the status post.
            TextBoxNetStatus.BackColor = Color.Green
        Else
            TextBoxNetStatus.BackColor = Color.Red
        End If

        ' Started before the license checks, so RUN posts can begin even on a run that is about to
        ' exit.
        TimerPostStatus.Start()

        FormSplash.Close()

        ' The three checks are chained with ElseIf, so only the first failing one (PC date, then
        ' expiry, then SID) is logged and shown. Any failure clears okflg, which ends the process
        ' below.
        If mLicense.ChkPCDate = False Then
            mLogger.PostPGStatus("Error", "PC Date")
            MessageBox.Show(My.Resources.MainString4, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            okflg = False
        ElseIf mLicense.ChkExpireDate = False Then
            mLogger.PostPGStatus("Error", "Expire")
            MessageBox.Show(My.Resources.MainString5, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Only an expired license opens the About dialog in license mode after the error
            ' message.
            DialogAbout.LicenseMode()
            okflg = False
        ElseIf mLicense.ChkSID() = False Then
            mLogger.PostPGStatus("Error", "SID")
            MessageBox.Show(My.Resources.MainString6, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            okflg = False
        End If

        TextBoxMarquee.ForeColor = Color.White
        TextBoxMarquee.Text = mAddMsg.GetStartupMessage

        ' Upgrade is the ApplicationSettingsBase call that migrates stored settings; clearing
        ' firstBoot and saving makes it run once per settings store.
        If My.Settings.firstBoot = True Then
            My.Settings.Upgrade()
            My.Settings.firstBoot = False
            My.Settings.Save()
        End If

        ' The timers and the first view build start only after every license check has passed.
        If okflg = True Then
            If comErr = False Then
                ' The race is started only when the serial port opened; otherwise the clock shows
                ' "Dec Err" while the decoder reports no connection.
                mDecoder.RaceStart(Nothing)
            End If

            TimerUpdateClock.Start()
            TimerUpdateView1.Start()

            InitItems()

            ' Forces the first TimerUpdateView1 tick to build the ranking even before any passing
            ' arrives.
            mDecoder.DirtyFlg = True

            If My.Settings.adEnable = True Then
                TimerADMessage.Start()
            End If

            mLogger.PostPGStatus("PG", "START")

        Else
            System.Environment.Exit(-1)
        End If


        DataGridView1.Focus()

        TextBoxNoSignal.Visible = True

        ' Fixed grid sizes and positions applied after load. UpdateView1 reads DataGridView1.Width
        ' to decide which columns fit, so this width of 573 sets the startup column layout.
        DataGridView3.Width = 240
        DataGridView3.Location = New Point(1009, DataGridView3.Location.Y)
        DataGridView2.Location = New Point(588, DataGridView2.Location.Y)
        DataGridView1.Width = 573

    End Sub


    ''' <summary>
    ''' Puts the literal placeholder texts in the combo boxes; UpdateView1 and the chart handlers
    ''' test for exactly "&lt; ALL &gt;", "&lt; RUN &gt;" and "&lt; Today &gt;", so these strings
    ''' must stay in step with those comparisons.
    ''' </summary>
    Private Sub InitItems()

        ' ButtonBLChart_Click converts this text to Integer as the Y-axis span in seconds above
        ' lapMin.
        ComboBoxBestLapChartRange.Text = "10"

        '最速ラップタブ初期化
        ComboBoxBestLapDateSelect.Text = "< Today >"
        ComboBoxBestLapClassSelect.Text = "< ALL >"

        'メインクラス選択
        ComboBoxMainClassSelect.Text = "< ALL >"

        'ノイズ選択リスト作り
        ComboBoxNoiseDateSelect.SelectedItem = "< Today >"


        ' Restores the saved today-only filter; FormMain_FormClosing writes the checkbox back to
        ' showNewDataOnly.
        CheckBoxToday.Checked = My.Settings.showNewDataOnly

        ' The network status box is shown only when lap mail is enabled, because that is when
        ' network status matters to the operator.
        TextBoxNetStatus.Visible = My.Settings.lapMail

        PrintVerNameAndTrackName()

        DialogAbout.LabelLicense.Text = mLicense.LicenseText

    End Sub

    ''' <summary>
    ''' True when more than one process has the current process name, which includes this one, so a
    ''' count of 2 or more means another copy is already running.
    ''' </summary>
    Public Shared Function PrevInstance() As Boolean
        If Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Appends the file version and the track name to the title that the constructor already
    ''' extended, giving "&lt;designer text&gt; Type K  &lt;version&gt;  &lt;track&gt;".
    ''' </summary>
    Private Sub PrintVerNameAndTrackName()
        Dim FileVer As String = FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).FileVersion

        ' The placeholder track name is replaced by the host name in memory; it is persisted only
        ' when settings are saved at closing.
        If My.Settings.trackName = "My Track Name" Then
            My.Settings.trackName = mPCInfo.HostName

        End If

        Text = Text + "  " + FileVer
        Text = Text + "  " + My.Settings.trackName

    End Sub

    ''' <summary>
    ''' Closing can be cancelled at two points: a wrong or cancelled shutdown password when
    ''' shutdownPasswd is set, and a No on the confirmation. Otherwise shutdown proceeds in order:
    ''' save settings, close the port so no new passings arrive, force session timeouts, post END
    ''' and last use, then close the database.
    ''' </summary>
    Private Sub FormMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Cancelling the password dialog cancels the close just as a wrong password does, but only
        ' a wrong password is logged.
        If My.Settings.shutdownPasswd = True Then
            If DialogConfigPasswd.ShowDialog = Windows.Forms.DialogResult.OK Then
                If DialogConfigPasswd.TextBoxPassword.Text <> My.Settings.configPasswd Then
                    MsgBox(My.Resources.MainString1, MsgBoxStyle.Information)
                    mLogger.PostPGStatus("Error", "Shutdown Password")
                    e.Cancel = True
                    Exit Sub
                End If
            Else
                e.Cancel = True
                Exit Sub
            End If
        End If


        ' Only a Yes continues; e.Cancel keeps the form open on No.
        If MessageBox.Show(My.Resources.MainString2, "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            e.Cancel = True
        Else
            FormSplash.Show()

            FormSplash.LabelStat.Text = "Save Setting..."

            My.Settings.showNewDataOnly = CheckBoxToday.Checked
            My.Settings.Save()

            FormSplash.LabelStat.Text = "Close Port..."
            ' The port is closed before ChkTimeOutForce so no passing can reopen a session while
            ' open sessions are being closed.
            mDecoder.SerialClose()

            'このタイミングでも更新しないと中途半端なセッションがが残ってしまう
            FormSplash.LabelStat.Text = "Session Data Update..."
            ' Must run while the database is still open, since it updates session data before
            ' DBClose below.
            mDecoder.ChkTimeOutForce()

            'DB閉じる、
            FormSplash.LabelStat.Text = "Save Data..."

            'ログだし
            mLogger.PostPGStatus("PG", "END")
            ' Written before the database closes because the license object shares the lap
            ' connection.
            mLicense.SetLastUse()

            FormSplash.LabelStat.Text = "Close DB"
            ' Blocks the UI thread for three seconds with the splash visible before the database
            ' is closed.
            System.Threading.Thread.Sleep(3000)

            FormSplash.LabelStat.Text = "Close DB..."
            ' Closed last because every step above can still write through the connection.
            mDecoder.DBClose()

            FormSplash.Close()
        End If

    End Sub

    ''' <summary>
    ''' Each tick posts a RUN status. The post's Boolean result sets the indicator green or red, and
    ''' any exception is logged instead of escaping the timer event.
    ''' </summary>
    Private Sub TimerPostStatus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPostStatus.Tick
        Try

            If mLogger.PostPGStatus("PG", "RUN") Then
                TextBoxNetStatus.BackColor = Color.Green
            Else
                TextBoxNetStatus.BackColor = Color.Red
            End If
        Catch ex As Exception
            mLogger.PostExceptionLog("TimerPostStatus_Tick ", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Both decoder queues are drained completely on each tick, marquee first and then passings, so
    ''' nothing waits for the next tick. Afterwards the noise text, its colour and the main clock
    ''' are refreshed.
    ''' </summary>
    Private Sub TimerUpdateClock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerUpdateClock.Tick

        '新しいDATAの取得
        '有効なコメントが追加されていればデータグリッドに追加する

        Dim marquee As MarqueeData
        Dim passingData As PassingDataForDisplay

        ' Each dequeued marquee replaces the previous text, so when several are queued only the
        ' last one stays visible.
        While mDecoder.MarqueeQ.Count > 0
            marquee = mDecoder.MarqueeQ.Dequeue()
            AddMarquee(marquee)
        End While

        While mDecoder.PassListQ.Count > 0
            passingData = mDecoder.PassListQ.Dequeue()
            PrintPassing(passingData)
        End While

        ' TextBoxNoise is hidden by the constructor but still receives text and colour here; red
        ' means the decoder reports no connection.
        Me.TextBoxNoise.Text = mDecoder.NoiseStatStr
        If mDecoder.DecoderConnected Then
            Me.TextBoxNoise.BackColor = SystemColors.Control
        Else
            Me.TextBoxNoise.BackColor = Color.Red
        End If

        'メインのタイマ更新
        UpdateTextBoxMainClock()

    End Sub

    ''' <summary>
    ''' One-shot timer: AddMarquee starts it, and the first tick stops it and clears the text, so
    ''' each message stays up for one interval.
    ''' </summary>
    Private Sub TimerMarquee_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerMarquee.Tick
        Try
            TimerMarquee.Stop()
            TextBoxMarquee.Clear()

        Catch ex As Exception
            ' Failures here go to Exception.log in the working directory as ASCII text, with time
            ' and handler name only.
            My.Computer.FileSystem.WriteAllText("Exception.log", Now.ToString + " TimerMarquee_Tick " & vbCrLf, True, System.Text.Encoding.ASCII)
        End Try
    End Sub


    ''' <summary>
    ''' Runs on every tick, but the grids are rebuilt only while DirtyFlg is set. Ranking first,
    ''' then the session grid for the selected transponder, then the lap grid for the selected
    ''' session, because each step reads the selection left by the one before.
    ''' </summary>
    Private Sub TimerUpdateView1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerUpdateView1.Tick
        Try
            '強制的にGCを行う
            System.GC.Collect()
            ' Collect, wait for finalizers, collect again: the second pass reclaims objects
            ' released by finalizers that the first pass queued.
            System.GC.WaitForPendingFinalizers()
            System.GC.Collect()


            ' DirtyFlg is cleared only after a full refresh succeeds. A ranking refresh that is
            ' skipped or fails, and any exception here, skip the reset, so the refresh is tried
            ' again on the next tick.
            If mDecoder.DirtyFlg = False Then
                Exit Sub
            End If


            ' A False result returns before DirtyFlg is cleared, so the next tick tries the whole
            ' refresh again.
            If UpdateView1() = False Then
                Exit Sub
            End If

            ' The session grid is refreshed while the selected transponder is running and once
            ' more on the first tick after it stops. Example: tick 1 "R" refreshes and sets
            ' dataGridUpdateLast; tick 2 "" refreshes once more and clears it; from tick 3 the
            ' grid is left alone so the user can browse.
            If DataGridView1.SelectedRows.Count > 0 Then
                If DataGridView1.SelectedRows(0).Cells("R").Value.ToString = "R" Then
                    UpdateView2(CType(DataGridView1.SelectedRows(0).Cells("TPNum").Value, String))
                    UpdateChartLap2()
                    dataGridUpdateLast = True
                ElseIf dataGridUpdateLast = True Then
                    UpdateView2(CType(DataGridView1.SelectedRows(0).Cells("TPNum").Value, String))
                    UpdateChartLap2()
                    dataGridUpdateLast = False

                End If
            Else
                dataTable1.Clear()
                dataTable2.Clear()
                dataTable3.Clear()

                ChartLap2.Series.Item(0).Points.Clear()
                ChartLap2.Series.Item(1).Points.Clear()
                ChartLap3.Series.Item(0).Points.Clear()
            End If


            ' Laps are re-queried only for a session whose run_flg is 1; finished sessions stay as
            ' they were last loaded.
            If DataGridView2.SelectedRows.Count > 0 Then
                If DataGridView2.SelectedRows(0).Cells("R").Value.ToString = "1" Then
                    UpdateView3(CType(DataGridView2.SelectedRows(0).Cells("session_id").Value, String))
                    UpdateChartLap3()
                End If
            End If

            ' Cleared only after every step above has completed without an exception.
            mDecoder.DirtyFlg = False

        Catch ex As Exception
            mLogger.PostExceptionLog("TimerView1_Tick", ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Text and colour depend on decoder connection, race mode, start mode and race status; any
    ''' status not matched leaves the previous text and colour in place.
    ''' </summary>
    Private Sub UpdateTextBoxMainClock()

        If mDecoder.DecoderConnected Then


            ' RaceModeType.None shows "-1" without changing the colour.
            Select Case mDecoder.RaceMode
                Case CDecoder_Base.RaceModeType.None
                    TextBoxMainClock.Text = "-1"
                Case CDecoder_Base.RaceModeType.Practice
                    Select Case mDecoder.RaceStatus
                        Case CDecoder_Base.RaceStatusType.rsStandby
                            TextBoxMainClock.Text = "00:00:00"


                            TextBoxMainClock.ForeColor = Color.LimeGreen
                        Case CDecoder_Base.RaceStatusType.rsStart
                            ' Practice shows the wall clock while running, not the elapsed time.
                            TextBoxMainClock.Text = DateTime.Now.ToString("HH:mm:ss")


                            TextBoxMainClock.ForeColor = Color.LimeGreen
                        Case CDecoder_Base.RaceStatusType.rsStop
                            TextBoxMainClock.Text = ""

                    End Select
                Case CDecoder_Base.RaceModeType.Endurance

                    Select Case mDecoder.RaceStatus
                        Case CDecoder_Base.RaceStatusType.rsStandby
                            ' Endurance standby shows the configured race length in minutes, for
                            ' example "30Min".
                            TextBoxMainClock.Text = mDecoder.RaceTime.ToString + "Min"

                            TextBoxMainClock.ForeColor = Color.LimeGreen
                        Case CDecoder_Base.RaceStatusType.rsStart
                            ' Elapsed time is formatted with TimeSpan's hh, mm and ss parts; hh is
                            ' the hours component only, so an elapsed 25:02:10 would show as
                            ' 01:02:10.
                            TextBoxMainClock.Text = (DateTime.Now - mDecoder.StartTime).ToString("hh") + ":" + (DateTime.Now - mDecoder.StartTime).ToString("mm") + ":" + (DateTime.Now - mDecoder.StartTime).ToString("ss")
                            ' Red once elapsed time exceeds RaceTime minutes. Example: RaceTime
                            ' 30, elapsed 00:30:01 turns red, while exactly 00:30:00 stays green
                            ' because the test is strictly greater.
                            If DateTime.Now - mDecoder.StartTime > New TimeSpan(0, mDecoder.RaceTime, 0) Then
                                TextBoxMainClock.ForeColor = Color.Red
                            Else
                                TextBoxMainClock.ForeColor = Color.LimeGreen
                            End If
                        Case CDecoder_Base.RaceStatusType.rsStop
                            TextBoxMainClock.Text = ""

                    End Select
                Case CDecoder_Base.RaceModeType.LAP

                    Select Case mDecoder.StartMode
                        Case CDecoder_Base.StartModeType.smStagger
                            Select Case mDecoder.RaceStatus
                                Case CDecoder_Base.RaceStatusType.rsStandby
                                    TextBoxMainClock.Text = mDecoder.RaceLaps.ToString + "LAP"

                                    TextBoxMainClock.ForeColor = Color.LimeGreen
                                Case CDecoder_Base.RaceStatusType.rsStart
                                    ' A stagger-start LAP race shows elapsed time since StartTime,
                                    ' always in green.
                                    TextBoxMainClock.Text = (DateTime.Now - mDecoder.StartTime).ToString("hh") + ":" + (DateTime.Now - mDecoder.StartTime).ToString("mm") + ":" + (DateTime.Now - mDecoder.StartTime).ToString("ss")
                                    TextBoxMainClock.ForeColor = Color.LimeGreen
                                Case CDecoder_Base.RaceStatusType.rsStop
                                    TextBoxMainClock.Text = ""

                            End Select
                        Case CDecoder_Base.StartModeType.smFlag
                            Select Case mDecoder.RaceStatus
                                Case CDecoder_Base.RaceStatusType.rsStandby
                                    TextBoxMainClock.Text = mDecoder.RaceLaps.ToString & "LAP"

                                    TextBoxMainClock.ForeColor = Color.LimeGreen
                                Case CDecoder_Base.RaceStatusType.rsStart
                                    ' A flag-start LAP race shows laps done over laps set.
                                    ' Example: RaceLaps 10, NowLaps 9 is green "9/10", NowLaps 10
                                    ' is yellow "10/10".
                                    TextBoxMainClock.Text = mDecoder.NowLaps.ToString & "/" & mDecoder.RaceLaps.ToString
                                    If mDecoder.NowLaps < mDecoder.RaceLaps Then
                                        TextBoxMainClock.ForeColor = Color.LimeGreen
                                    Else
                                        TextBoxMainClock.ForeColor = Color.Yellow
                                    End If
                                Case CDecoder_Base.RaceStatusType.rsFinish
                                    TextBoxMainClock.Text = "Finish"

                                    TextBoxMainClock.ForeColor = Color.Red
                                Case CDecoder_Base.RaceStatusType.rsStop
                                    TextBoxMainClock.Text = ""


                            End Select


                    End Select

            End Select
        Else
            ' Any disconnect overrides all modes with "Dec Err".
            TextBoxMainClock.Text = "Dec Err"

        End If
    End Sub

    ''' <summary>
    ''' Keeps a rolling list of the five most recent passings, each with class, driver and lap time
    ''' to three decimals.
    ''' </summary>
    Private Sub PrintPassing(pPassingData As PassingDataForDisplay)

        DataGridViewPass.RowTemplate.Height = 28
        DataGridViewPass.Rows.Add(pPassingData.className, pPassingData.driverName, pPassingData.lapTime.ToString("0.000"))


        ' Checked after every add, so the grid holds five rows at most: the sixth add removes the
        ' oldest row at index 0.
        If DataGridViewPass.Rows.Count > 5 Then
            DataGridViewPass.Rows.RemoveAt(0)
        End If


        DataGridViewPass.ClearSelection()
    End Sub

    Public Sub AddMarquee(ByVal pMarquee As MarqueeData)

        ' Stopping before setting the text and restarting afterwards resets the interval, so a new
        ' message gets its full display time even if the previous one was still showing.
        TimerMarquee.Stop()

        TextBoxMarquee.Text = " " + pMarquee.messageStr
        TextBoxMarquee.ForeColor = pMarquee.color

        '20140228追加
        TimerMarquee.Start()
    End Sub


    ''' <summary>
    ''' True once the ranking is refreshed; False when the refresh is skipped or fails.
    ''' </summary>
    Private Function UpdateView1() As Boolean
        ' Builds the ranking by choosing a WHERE clause from the class selection, the today
        ' checkbox and displayData, runs it, then sizes the columns to the grid width and restores
        ' the earlier TPNum selection and scroll position. It is called from the view timer, the
        ' form resize, and after a lap edit.
        Dim selectedTPNum As String
        Dim firstRowIndex As Integer


        Dim selectStr1 As String
        Dim selectStr2 As String
        Dim selectStr3 As String
        Dim selectStr4 As String
        Dim selectStr As String

        Try

            ' While the user holds the scrollbar, rebuilding would move the view under the mouse,
            ' so the refresh is skipped and reported as not done.
            If CheckCapturedView1() Then
                Return False
            End If


            Dim selectedItem As Object = ComboBoxMainClassSelect.SelectedItem
            Dim classstr As String


            'プレクラスコンボボックス未選択
            If TypeOf selectedItem Is DBNull Then
                ' A DBNull item counts as "< ALL >".
                classstr = "< ALL >"
            Else
                classstr = CStr(selectedItem)
            End If

            ' With no item selected, SelectedItem is Nothing, CStr gives Nothing, and the method
            ' returns False, which leaves DirtyFlg set.
            If classstr Is Nothing Then
                Return False
            End If

            ' One row per transponder. Lap columns are stored in milliseconds and divided by 1000,
            ' so 45123 becomes 45.123. R is 'R' only when exactly one of that transponder's
            ' sessions has run_flg = 1. Ordering by BestLap ascending puts NULL best laps first,
            ' as SQLite sorts NULL lowest.
            selectStr1 = "select session_h.tp_no TPNum, m_tp.class Class, m_tp.driver_name Driver, m_tp.driver_name_sub driver_name_sub, m_tp.team Team, count(session_h.session_id) Run, sum(session_h.laps) Laps, cast(min( session_h.best_lap) as real)/1000 BestLap, cast(min( session_h.cont_best_lap) as real)/1000 Cont3, cast(min( session_h.ave_lap) as real)/1000 AveLap, case when sum(run_flg)=1 then 'R' else '' end R, m_tp.data_hide hide from session_h left join m_tp on session_h.tp_no=m_tp.tp_no"

            selectStr2 = ""

            selectStr3 = " group by session_h.tp_no"

            selectStr4 = " order by BestLap"

            ' The filter is "< ALL >", "< RUN >" (only transponders with a running session) or one
            ' class through @class. The today filter compares text: "YYYY-MM-DD 08:15:00" >
            ' "YYYY-MM-DD" is true because it extends the same prefix, so every start time from
            ' today passes.
            If classstr = "< ALL >" Then
                If CheckBoxToday.Checked = True Then
                    If My.Settings.displayData = 0 Then
                        ' With displayData 0, date('now','localtime') is evaluated at query time
                        ' and follows the date change; otherwise the fixed TodayStr is used.
                        selectStr2 = " where session_h.session_start_time > date('now','localtime')"
                    Else
                        selectStr2 = " where session_h.session_start_time > '" + TodayStr + "'"

                    End If
                Else
                    selectStr2 = " "
                End If
            ElseIf classstr = "< RUN >" Then
                If CheckBoxToday.Checked = True Then
                    If My.Settings.displayData = 0 Then
                        selectStr2 = " where session_h.run_flg = 1 and session_h.session_start_time > date('now','localtime') "
                    Else
                        selectStr2 = " where session_h.run_flg = 1 and session_h.session_start_time > '" + TodayStr + "'"

                    End If
                Else
                    selectStr2 = " where session_h.run_flg = 1"
                End If
            Else
                If CheckBoxToday.Checked = True Then
                    If My.Settings.displayData = 0 Then
                        selectStr2 = " where m_tp.class =@class and session_h.session_start_time > date('now','localtime')"
                    Else
                        selectStr2 = " where m_tp.class =@class and session_h.session_start_time > '" + TodayStr + "'"

                    End If
                Else
                    selectStr2 = " where m_tp.class =@class  "
                End If
            End If

            ' Order matters: WHERE, then GROUP BY, then ORDER BY.
            selectStr = selectStr1 + selectStr2 + selectStr3 + selectStr4

            'セクレトモードなら条件追加
            If My.Settings.secretMode = True Then
                ' Wrapping the query keeps its column names, so the outer filter can use the hide
                ' alias and the grid still gets the same columns.
                selectStr = "select * from (" + selectStr + ") where hide = 0 or hide is null"
            End If


            Dim da1 As New SQLiteDataAdapter(selectStr, mDecoder.DBConnectionLap)
            ' The class text is always passed as a parameter, never joined into the SQL, so any
            ' class name is safe to match.
            da1.SelectCommand.Parameters.AddWithValue("@class", classstr)

            ' The selected TPNum and scroll position are saved before the refill because rebinding
            ' resets both; "0" stands for no selection.
            If DataGridView1.SelectedRows.Count > 0 Then
                selectedTPNum = CType(DataGridView1.SelectedRows(0).Cells("TPNum").Value, String)
            Else
                selectedTPNum = "0"
            End If
            firstRowIndex = DataGridView1.FirstDisplayedScrollingRowIndex


            ' Clearing only the rows keeps the table's columns, so the grid's column objects and
            ' their widths survive the rebind.
            dataTable1.Rows.Clear()
            da1.Fill(dataTable1)
            da1.Dispose()

            DataGridView1.Font = New Font("Meiryo", 8)

            DataGridView1.DataSource = dataTable1

            DataGridView1.Columns("TPNum").Width = 80
            DataGridView1.Columns("Class").Width = 120
            DataGridView1.Columns("Driver").Width = 120
            DataGridView1.Columns("Team").Width = 120
            DataGridView1.Columns("Run").Width = 40
            DataGridView1.Columns("Run").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Columns("Laps").Width = 50
            DataGridView1.Columns("Laps").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Columns("BestLap").Width = 55
            DataGridView1.Columns("BestLap").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Columns("BestLap").DefaultCellStyle.Format = "##0.000"

            DataGridView1.Columns("Cont3").Width = 55
            DataGridView1.Columns("Cont3").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Columns("Cont3").DefaultCellStyle.Format = "##0.000"

            DataGridView1.Columns("AveLap").Width = 55
            DataGridView1.Columns("AveLap").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Columns("AveLap").DefaultCellStyle.Format = "##0.000"

            DataGridView1.Columns("R").Width = 17
            DataGridView1.Columns("R").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' Kept in the table but hidden: hide feeds the secret-mode filter, and driver_name_sub
            ' goes into the text export.
            DataGridView1.Columns("hide").Visible = False

            DataGridView1.Columns("driver_name_sub").Visible = False

            '列の幅を調節する
            Dim totalWidth As Integer
            ' Fixed columns plus 75 of margin, then the three flexible columns reset to 120 each
            ' above: 80+40+50+55+17+75 = 317, plus 360 gives 677.
            totalWidth = DataGridView1.Columns("TPNum").Width + DataGridView1.Columns("Run").Width + DataGridView1.Columns("Laps").Width + DataGridView1.Columns("BestLap").Width + DataGridView1.Columns("R").Width + 75
            totalWidth = totalWidth + DataGridView1.Columns("Class").Width + DataGridView1.Columns("Driver").Width + DataGridView1.Columns("Team").Width

            ' When wider than 677, the extra width is shared in thirds among Class, Driver and
            ' Team. Example: width 800 gives 123 extra, so each becomes 161, and one of Cont3 or
            ' AveLap is shown depending on AddInfo.
            If DataGridView1.Width > totalWidth Then
                Dim addWidth As Integer
                addWidth = DataGridView1.Width - totalWidth

                DataGridView1.Columns("Class").Visible = True
                DataGridView1.Columns("Team").Visible = True

                DataGridView1.Columns("Class").Width = CType(DataGridView1.Columns("Class").Width + (addWidth / 3), Integer)
                DataGridView1.Columns("Driver").Width = CType(DataGridView1.Columns("Driver").Width + (addWidth / 3), Integer)
                DataGridView1.Columns("Team").Width = CType(DataGridView1.Columns("Team").Width + (addWidth / 3), Integer)

                If My.Settings.AddInfo = 0 Then
                    DataGridView1.Columns("Cont3").Visible = True
                    DataGridView1.Columns("AveLap").Visible = False
                Else
                    DataGridView1.Columns("Cont3").Visible = False
                    DataGridView1.Columns("AveLap").Visible = True
                End If

            Else
                ' Narrower grids hide both Cont3 and AveLap and then try four tiers, each giving
                ' up one more 120-wide column.
                DataGridView1.Columns("Cont3").Visible = False
                DataGridView1.Columns("AveLap").Visible = False


                ' Tier one uses the 55 freed by the hidden lap column: from 623 to 677 wide, all
                ' three flexible columns stay and share the surplus.
                If DataGridView1.Width > (totalWidth - 55) Then
                    Dim addWidth As Integer
                    addWidth = DataGridView1.Width - (totalWidth - 55)
                    DataGridView1.Columns("Class").Visible = True
                    DataGridView1.Columns("Team").Visible = True

                    DataGridView1.Columns("Class").Width = CType(DataGridView1.Columns("Team").Width + (addWidth / 3), Integer)
                    DataGridView1.Columns("Driver").Width = CType(DataGridView1.Columns("Team").Width + (addWidth / 3), Integer)
                    DataGridView1.Columns("Team").Width = CType(DataGridView1.Columns("Team").Width + (addWidth / 3), Integer)
                ElseIf DataGridView1.Width > (totalWidth - 55 - 120) Then
                    Dim addWidth As Integer
                    addWidth = DataGridView1.Width - (totalWidth - 55 - 120)
                    DataGridView1.Columns("Class").Visible = True

                    DataGridView1.Columns("Class").Width = DataGridView1.Columns("Team").Width
                    DataGridView1.Columns("Driver").Width = DataGridView1.Columns("Team").Width
                    DataGridView1.Columns("Team").Visible = True
                    DataGridView1.Columns("Team").Width = addWidth
                ElseIf DataGridView1.Width > (totalWidth - 55 - 120 - 120) Then
                    Dim addWidth As Integer
                    addWidth = DataGridView1.Width - (totalWidth - 55 - 120 - 120)
                    DataGridView1.Columns("Class").Visible = True

                    DataGridView1.Columns("Class").Width = addWidth
                    DataGridView1.Columns("Driver").Width = DataGridView1.Columns("Team").Width
                    DataGridView1.Columns("Team").Visible = False
                Else
                    Dim addWidth As Integer
                    addWidth = DataGridView1.Width - (totalWidth - 55 - 120 - 120 - 120)
                    DataGridView1.Columns("Team").Visible = False
                    DataGridView1.Columns("Class").Visible = False
                    DataGridView1.Columns("Driver").Width = addWidth

                End If
            End If

            Dim selected As Boolean

            ' Looks for the previously selected TPNum in the refilled rows and reselects it.
            selected = False
            For i = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Rows(i).Cells("TPNum").Value = selectedTPNum Then
                    DataGridView1.Rows(i).Selected = True
                    selected = True
                End If
            Next

            ' When that transponder is no longer listed, the session and lap views and their
            ' charts are emptied so they cannot show data for a row that has gone.
            If selected = False Then
                dataTable2.Clear()
                dataTable3.Clear()
                ChartLap2.Series.Item(0).Points.Clear()
                ChartLap2.Series.Item(1).Points.Clear()
                ChartLap3.Series.Item(0).Points.Clear()
            End If

            ' The scroll position is restored only if the row still exists; otherwise the grid
            ' keeps its default position.
            If firstRowIndex >= 0 And firstRowIndex < DataGridView1.Rows.Count Then
                DataGridView1.FirstDisplayedScrollingRowIndex = firstRowIndex
            End If

            LabelDriverCount.Text = CStr(dataTable1.Rows.Count)
            Return True

        Catch ex As Exception
            mLogger.PostExceptionLog("UpdateView1", ex.Message)
            ' An exception reports the refresh as failed, so the caller keeps DirtyFlg and
            ' retries.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Lists one transponder's sessions, oldest first, applying the same today filter as the
    ''' ranking. It then either restores the user's clicked row or selects the newest session, which
    ''' UpdateView3 and the menu handlers read next.
    ''' </summary>
    Private Sub UpdateView2(ByVal pTPNum As String)
        Dim selectStr As String
        Dim selectedIndex As Integer
        Dim firstRowIndex As Integer


        Try
            If CheckCapturedView2() Then
                Exit Sub
            End If

            ' session_time in milliseconds is turned into HH:MM:SS through a unix-epoch datetime
            ' and its last eight characters. Example: 754000 becomes '1970-01-01 00:12:34', shown
            ' as '00:12:34'. best_lap_at is exposed as "at" so UpdateView3 can mark the best lap's
            ' row.
            selectStr = "select session_id, substr(session_start_time, 1,19) StartTime, laps Laps, substr(datetime(session_time/1000,'unixepoch'), -8,8) RunTime, cast(best_lap as real)/1000 BestLap, best_lap_at at, cast(cont_best_lap as real)/1000 Cont3, cast(ave_lap as real)/1000 AveLap, run_flg R from session_h"
            If CheckBoxToday.Checked = True Then
                If My.Settings.displayData = 0 Then
                    selectStr = selectStr + " where tp_no=@tpno and session_start_time > date('now', 'localtime') order by session_id"
                Else
                    selectStr = selectStr + " where tp_no=@tpno and session_start_time > '" + TodayStr + "' order by session_id"
                End If
            Else
                selectStr = selectStr + " where tp_no=@tpno order by session_id"
            End If


            Dim da1 As New SQLiteDataAdapter(selectStr, mDecoder.DBConnectionLap)
            da1.SelectCommand.Parameters.AddWithValue("@tpno", pTPNum)


            ' selectedIndex stays 0 when nothing is selected.
            If DataGridView2.SelectedRows.Count > 0 Then
                selectedIndex = DataGridView2.SelectedRows(0).Index
            End If
            firstRowIndex = DataGridView2.FirstDisplayedScrollingRowIndex


            dataTable2.Rows.Clear()
            da1.Fill(dataTable2)
            da1.Dispose()

            DataGridView2.Font = New Font("Meiryo", 8)
            DataGridView2.DataSource = dataTable2

            ' Columns are addressed by position, so these indexes follow the SELECT order: 0
            ' session_id, 1 StartTime, 2 Laps, 3 RunTime, 4 BestLap, 5 at, 6 Cont3, 7 AveLap, 8 R.
            DataGridView2.Columns(0).Visible = False
            DataGridView2.Columns(1).Width = 135

            DataGridView2.Columns(2).Width = 40
            DataGridView2.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            DataGridView2.Columns(3).Width = 70
            DataGridView2.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            DataGridView2.Columns(4).Width = 55
            DataGridView2.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView2.Columns(4).DefaultCellStyle.Format = "##0.000"

            DataGridView2.Columns(5).Width = 40
            DataGridView2.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            DataGridView2.Columns(6).Width = 55
            DataGridView2.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView2.Columns(6).DefaultCellStyle.Format = "##0.000"

            DataGridView2.Columns(7).Width = 55
            DataGridView2.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView2.Columns(7).DefaultCellStyle.Format = "##0.000"

            ' Cont3 or AveLap is shown, never both, in step with the ranking grid's AddInfo
            ' choice.
            If My.Settings.AddInfo = 0 Then
                DataGridView2.Columns(6).Visible = True
                DataGridView2.Columns(7).Visible = False
            Else
                DataGridView2.Columns(6).Visible = False
                DataGridView2.Columns(7).Visible = True
            End If

            DataGridView2.Columns(8).Visible = False


            'レース中とそうでないときの際で選択行と表示位置を調整
            If dataGridClicked2 = True Then
                ' When the saved index is past the end of the refilled rows, the exception falls
                ' back to selecting and showing the last row.
                Try
                    DataGridView2.Rows(selectedIndex).Selected = True

                    If firstRowIndex >= 0 And firstRowIndex < DataGridView2.Rows.Count Then
                        DataGridView2.FirstDisplayedScrollingRowIndex = firstRowIndex
                    End If

                Catch ex As Exception
                    DataGridView2.ClearSelection()
                    DataGridView2.Rows(DataGridView2.Rows.Count - 1).Selected = True
                    DataGridView2.FirstDisplayedScrollingRowIndex = DataGridView2.Rows.Count - 1
                End Try
            Else
                ' Selecting the last row means the highest session_id, because of the query order.
                ' With no rows, the index is -1 and the outer Catch logs it.
                DataGridView2.ClearSelection()

                DataGridView2.Rows(DataGridView2.Rows.Count - 1).Selected = True
                DataGridView2.FirstDisplayedScrollingRowIndex = DataGridView2.Rows.Count - 1
            End If

            ' Sorting is disabled so that row order keeps matching session_id order and selection
            ' indexes stay meaningful.
            For Each column As DataGridViewColumn In Me.DataGridView2.Columns
                column.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

        Catch ex As Exception
            mLogger.PostExceptionLog("UpdateView2", ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Lists the laps of one session, then computes a running average and a best rolling three-lap
    ''' average in code, styles invalid laps and marks the session's best lap. The loops in this
    ''' method, in UpdateChartLap3 and in UpdateView3MissCheck all start at row 1, leaving row 0 out
    ''' of the calculations.
    ''' </summary>
    Private Sub UpdateView3(ByVal pSessionID As String)
        Dim da3 As SQLiteDataAdapter
        Dim selectStr As String
        Dim selectedIndex As Integer
        Dim firstRowIndex As Integer



        Try
            If CheckCapturedView3() Then
                Exit Sub
            End If

            ' Diff is each lap's distance from the session best, NULL when lap_time is 0. Stat
            ' turns error_flg into OK/NG. AveLap and Cont3 are empty placeholder columns that the
            ' loops below fill. The session id is bound as a Long.
            selectStr = "select substr(datetime(d.pass_time/1000,'unixepoch'), -8,8) PassTime, d.lap Lap, substr(datetime(d.session_time/1000,'unixepoch'), -8,8) Time, cast(d.lap_time as real)/1000 LapTime, case when d.lap_time = 0 then null else cast(d.lap_time - h.best_lap as real)/1000 end Diff, d.hit Hit, d.strength Strength, case when d.error_flg=0 then 'OK' else 'NG' end Stat, '' AveLap, '' Cont3 from session_d d, session_h h where d.session_id=h.session_id and d.session_id=@sessionid order by lap"

            da3 = New SQLiteDataAdapter(selectStr, mDecoder.DBConnectionLap)
            da3.SelectCommand.Parameters.AddWithValue("@sessionid", CLng(pSessionID))

            If DataGridView3.SelectedRows.Count > 0 Then
                selectedIndex = DataGridView3.SelectedRows(0).Index
            End If
            firstRowIndex = DataGridView3.FirstDisplayedScrollingRowIndex

            dataTable3.Rows.Clear()
            da3.Fill(dataTable3)
            da3.Dispose()


            '平均ラップと、コンシスを計算
            Dim sumLap As Double = 0


            ' Running average over the laps so far, divided by the Lap value. Example: rows with
            ' Lap 1, 2, 3 and times 40.0, 42.0, 41.0 show 40.000, 41.000, 41.000.
            For i = 1 To dataTable3.Rows.Count - 1
                sumLap = sumLap + CType(dataTable3.Rows(i)("LapTime"), Double)
                dataTable3.Rows(i)("AveLap") = (sumLap / CType(dataTable3.Rows(i)("Lap"), Double)).ToString("0.000")

            Next

            ' The 999.999 start values fill the window until three laps exist, and an NG lap gets
            ' 999.999 added. Example: OK laps 40, 41, 42 show 679.999, 360.333, then 41.000, so a
            ' window with any NG lap can never become the best.
            Dim bestCont3 As Double = 999.999
            Dim lap1 As Double = 999.999
            Dim lap2 As Double = 999.999
            Dim lap3 As Double = 999.999

            For i = 1 To dataTable3.Rows.Count - 1
                lap3 = lap2
                lap2 = lap1
                If CType(dataTable3.Rows(i)("Stat"), String) = "OK" Then
                    lap1 = CType(dataTable3.Rows(i)("LapTime"), Double)
                Else
                    lap1 = CType(dataTable3.Rows(i)("LapTime") + 999.999, Double)
                End If

                ' bestCont3 only ever goes down, so each row shows the best window up to and
                ' including that lap.
                If bestCont3 > ((lap1 + lap2 + lap3) / 3) Then
                    bestCont3 = (lap1 + lap2 + lap3) / 3

                End If

                ' DataTable column lookup ignores case when the name is unique, so "cont3" reaches
                ' the Cont3 column.
                dataTable3.Rows(i)("cont3") = bestCont3.ToString("0.000")

            Next

            DataGridView3.Font = New Font("Meiryo", 8)

            DataGridView3.DataSource = dataTable3

            DataGridView3.Columns("PassTime").Visible = False

            DataGridView3.Columns("Lap").Width = 40
            DataGridView3.Columns("Lap").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            DataGridView3.Columns("Time").Width = 70
            DataGridView3.Columns("Time").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            DataGridView3.Columns("LapTime").Width = 55
            DataGridView3.Columns("LapTime").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView3.Columns("LapTime").DefaultCellStyle.Format = "##0.000"

            DataGridView3.Columns("Diff").Visible = False   '20141206微妙だったので取る事に　すべきだった
            DataGridView3.Columns("Diff").Width = 40
            DataGridView3.Columns("Diff").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView3.Columns("Diff").DefaultCellStyle.Format = "##0.000"

            DataGridView3.Columns("Hit").Width = 40
            DataGridView3.Columns("Hit").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            DataGridView3.Columns("Strength").Width = 40
            DataGridView3.Columns("Strength").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            DataGridView3.Columns("Stat").Visible = False
            DataGridView3.Columns("Stat").Width = 40
            DataGridView3.Columns("Stat").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            DataGridView3.Columns("AveLap").Width = 55
            DataGridView3.Columns("AveLap").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            DataGridView3.Columns("Cont3").Width = 55
            DataGridView3.Columns("Cont3").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' Hit and Strength are queried and sized but hidden; only the noise tab charts those
            ' values.
            DataGridView3.Columns("Hit").Visible = False
            DataGridView3.Columns("Strength").Visible = False

            If My.Settings.AddInfo = 0 Then
                DataGridView3.Columns("AveLap").Visible = False
                DataGridView3.Columns("Cont3").Visible = True
            Else
                DataGridView3.Columns("AveLap").Visible = True
                DataGridView3.Columns("Cont3").Visible = False

            End If


            'レース中とそうでないときの際で選択行と表示位置を調整
            If dataGridClicked3 = True Then
                ' The same rule as the session grid: restore the previous row, or fall back to the
                ' last lap when it no longer exists.
                Try
                    DataGridView3.Rows(selectedIndex).Selected = True

                    If firstRowIndex >= 0 And firstRowIndex < DataGridView3.Rows.Count Then
                        DataGridView3.FirstDisplayedScrollingRowIndex = firstRowIndex
                    End If

                Catch ex As Exception
                    DataGridView3.ClearSelection()
                    DataGridView3.Rows(DataGridView3.Rows.Count - 1).Selected = True
                    DataGridView3.FirstDisplayedScrollingRowIndex = DataGridView3.Rows.Count - 1
                End Try
            Else
                DataGridView3.ClearSelection()
                DataGridView3.Rows(DataGridView3.Rows.Count - 1).Selected = True
                DataGridView3.FirstDisplayedScrollingRowIndex = DataGridView3.Rows.Count - 1
            End If


            For Each column As DataGridViewColumn In Me.DataGridView3.Columns
                column.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            Dim style As New DataGridViewCellStyle

            ' Invalid (NG) laps are struck through; grid row i matches table row i because sorting
            ' is disabled above.
            style.Font = New Font(DataGridView3.Font, DataGridView3.Font.Style Or FontStyle.Strikeout)

            With dataTable3
                For i = 0 To .Rows.Count - 1
                    If CType(.Rows(i)("Stat"), String) = "NG" Then
                        DataGridView3("Lap", i).Style = style
                        DataGridView3("Time", i).Style = style
                        ' A copy of its own, so that UpdateView3MissCheck recolours this cell alone.
                        DataGridView3("LapTime", i).Style = style.Clone()
                    End If

                Next
            End With

            ' The session's best_lap_at is used directly as the row index in the lap grid; with
            ' rows ordered by lap from 0, an at of 5 marks the row whose Lap is 5.
            ' UpdateView3MissCheck may repaint this cell later.
            DataGridView3.Rows(CType(DataGridView2.SelectedRows(0).Cells("at").Value, Integer)).Cells("LapTime").Style.BackColor = Color.Yellow


        Catch ex As Exception
            mLogger.PostExceptionLog("UpdateView3", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Draws one point per session of the selected transponder: series 0 is the best lap, series 1
    ''' is Cont3 or AveLap depending on AddInfo. A session is plotted only when both values are
    ''' below lapMax, so the two series always hold the same number of points.
    ''' </summary>
    Private Sub UpdateChartLap2()

        Dim bestLapWork As Double
        Dim aveLapWork As Double
        Dim cont3Work As Double

        Try
            ChartLap2.Series.Item(0).Points.Clear()
            ChartLap2.Series.Item(1).Points.Clear()

            With dataTable2
                For i = 0 To .Rows.Count - 1
                    bestLapWork = CType(.Rows(i)("BestLap"), Double)
                    ' A session with no average lap is left out of the average series as an outlier is.
                    If .Rows(i)("AveLap") Is System.DBNull.Value Then
                        aveLapWork = My.Settings.lapMax
                    Else
                        aveLapWork = CType(.Rows(i)("AveLap"), Double)
                    End If
                    cont3Work = CType(.Rows(i)("Cont3"), Double)
                    ' lapMax acts as an outlier cut-off, so sessions with a very slow best or
                    ' second value leave no gap marker, just no point.
                    If My.Settings.AddInfo = 0 Then
                        If bestLapWork < My.Settings.lapMax And cont3Work < My.Settings.lapMax Then
                            ChartLap2.Series.Item(0).Points.Add(New Double() {bestLapWork})
                            ChartLap2.Series.Item(1).Points.Add(New Double() {cont3Work})
                        End If
                    Else
                        If bestLapWork < My.Settings.lapMax And aveLapWork < My.Settings.lapMax Then
                            ChartLap2.Series.Item(0).Points.Add(New Double() {bestLapWork})
                            ChartLap2.Series.Item(1).Points.Add(New Double() {aveLapWork})
                        End If
                    End If

                Next
            End With
        Catch ex As Exception
            mLogger.PostExceptionLog("UpdateChartLap2", ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the lap chart's Y axis from the selected session's best and average, plots each lap
    ''' from row 1, and computes the standard deviation of those laps around the session average for
    ''' UpdateView3MissCheck. The session values are read from the session grid's selected row, so
    ''' UpdateView2 and UpdateView3 must have run first.
    ''' </summary>
    Private Sub UpdateChartLap3()
        Dim i As Integer
        Dim avLap As Double
        Dim bestLapTime As Double
        Dim squareSum As Double
        Dim deviation As Double


        Try
            ChartLap3.Series.Item(0).Points.Clear()

            'クエリープロパティの範囲変更
            If dataTable3.Rows.Count > 0 Then
                ' When AveLap is NULL, avLap is 0, so the spread below goes negative and takes the
                ' finest interval.
                bestLapTime = CType(DataGridView2.SelectedRows(0).Cells("BestLap").Value, Double)

                If DataGridView2.SelectedRows(0).Cells("AveLap").Value Is System.DBNull.Value Then
                    avLap = 0
                Else
                    avLap = CType(DataGridView2.SelectedRows(0).Cells("AveLap").Value, Double)
                End If

                ' Twice the gap between average and best picks the grid step. Example: best 40.3,
                ' average 41.0 gives 1.4, so the interval is 0.5, the minimum floor(40.3/0.5)*0.5
                ' = 40.0 and the maximum 40.0 + 5*0.5 = 42.5.
                Dim diff As Double = (avLap - bestLapTime) * 2

                If diff <= 1 Then
                    ChartLap3.ChartAreas(0).AxisY.Interval = 0.2
                ElseIf diff <= 2.5 Then
                    ChartLap3.ChartAreas(0).AxisY.Interval = 0.5
                ElseIf diff <= 5 Then
                    ChartLap3.ChartAreas(0).AxisY.Interval = 1
                ElseIf diff <= 10 Then
                    ChartLap3.ChartAreas(0).AxisY.Interval = 2
                ElseIf diff <= 15 Then
                    ChartLap3.ChartAreas(0).AxisY.Interval = 3
                Else
                    ChartLap3.ChartAreas(0).AxisY.Interval = 0
                End If

                ' Interval 0 means a spread above 15; NaN for minimum and maximum returns the axis
                ' to automatic scaling.
                If ChartLap3.ChartAreas(0).AxisY.Interval = 0 Then
                    ChartLap3.ChartAreas(0).AxisY.Minimum = Double.NaN
                    ChartLap3.ChartAreas(0).AxisY.Maximum = Double.NaN

                Else
                    ChartLap3.ChartAreas(0).AxisY.Minimum = Math.Floor(bestLapTime / ChartLap3.ChartAreas(0).AxisY.Interval) * ChartLap3.ChartAreas(0).AxisY.Interval
                    ChartLap3.ChartAreas(0).AxisY.Maximum = ChartLap3.ChartAreas(0).AxisY.Minimum + (ChartLap3.ChartAreas(0).AxisY.Interval * 5)
                End If

            End If


            With dataTable3
                ' The deviation divides by Rows.Count - 1, which is the number of plotted laps.
                ' Example: laps 40 and 42 with average 41 give a squareSum of 2, which divided by
                ' 2 gives a deviation of 1. With only row 0, the division is 0/0, so the deviation
                ' is NaN and no lap gets coloured.
                For i = 1 To .Rows.Count - 1
                    ChartLap3.Series.Item(0).Points.Add(.Rows(i)("LapTime"))
                    squareSum = squareSum + ((.Rows(i)("LapTime") - avLap) * (.Rows(i)("LapTime") - avLap))
                Next
            End With
            '標準偏差
            deviation = Math.Sqrt(squareSum / (dataTable3.Rows.Count - 1))

            UpdateView3MissCheck(deviation, avLap)
        Catch ex As Exception
            mLogger.PostExceptionLog("UpdateChartLap3", ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Colours the LapTime cell (column 3) of slow laps. Pink means more than one deviation above
    ''' the average. Red means more than 10% above the average and is applied second, so it wins.
    ''' Example: average 41, deviation 1: 42.5 turns pink, 45.2 exceeds 45.1 and turns red.
    ''' </summary>
    Sub UpdateView3MissCheck(pDeviation As Double, pAvLap As Double)

        With dataTable3
            For i = 1 To .Rows.Count - 1
                If .Rows(i)("LapTime") > pAvLap + pDeviation Then
                    DataGridView3.Item(3, i).Style.BackColor = Color.Pink
                End If

                If .Rows(i)("LapTime") > pAvLap + (pAvLap * 0.1) Then
                    DataGridView3.Item(3, i).Style.BackColor = Color.Red
                End If

            Next
        End With

    End Sub

    ''' <summary>
    ''' A DataGridView carries its vertical scrollbar as a child control; Capture is True while the
    ''' user is holding or dragging it. The result lets refreshes skip rather than move the view.
    ''' </summary>
    Private Function CheckCapturedView1() As Boolean
        Dim scrollbar As VScrollBar = Nothing

        For Each c As Control In DataGridView1.Controls
            If TypeOf c Is VScrollBar Then
                scrollbar = CType(c, VScrollBar)
                Exit For
            End If
        Next

        If scrollbar IsNot Nothing And scrollbar.Capture = True Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Same scrollbar test for the session grid, used by UpdateView2.
    ''' </summary>
    Private Function CheckCapturedView2() As Boolean
        Dim scrollbar As VScrollBar = Nothing

        For Each c As Control In DataGridView2.Controls
            If TypeOf c Is VScrollBar Then
                scrollbar = CType(c, VScrollBar)
                Exit For
            End If
        Next

        If scrollbar IsNot Nothing And scrollbar.Capture = True Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Same scrollbar test for the lap grid, used by UpdateView3.
    ''' </summary>
    Private Function CheckCapturedView3() As Boolean
        Dim scrollbar As VScrollBar = Nothing

        For Each c As Control In DataGridView3.Controls
            If TypeOf c Is VScrollBar Then
                scrollbar = CType(c, VScrollBar)
                Exit For
            End If
        Next

        If scrollbar IsNot Nothing And scrollbar.Capture = True Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Rebuilds the class list each time the combo box is pressed, so it always reflects the
    ''' classes with sessions under the current today filter. Classes that are null or empty are
    ''' left out, and the two fixed entries come first.
    ''' </summary>
    Private Sub ComboBoxMainClassSelect_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxMainClassSelect.MouseDown
        Dim selectstr As String
        Dim da1 As SQLiteDataAdapter

        Dim i As Integer


        Try
            If CheckBoxToday.Checked = True Then
                If My.Settings.displayData = 0 Then
                    selectstr = "select m_tp.class, count(*) from session_h left join m_tp on session_h.tp_no=m_tp.tp_no where m_tp.class not null and m_tp.class<>'' and session_start_time > date('now', 'localtime') group by m_tp.class"
                Else
                    selectstr = "select m_tp.class, count(*) from session_h left join m_tp on session_h.tp_no=m_tp.tp_no where m_tp.class not null and m_tp.class<>'' and session_start_time > '" + TodayStr + "' group by m_tp.class"
                End If
            Else
                selectstr = "select m_tp.class, count(*) from session_h left join m_tp on session_h.tp_no=m_tp.tp_no where m_tp.class not null and m_tp.class<>''  group by m_tp.class"
            End If

            da1 = New SQLiteDataAdapter(selectstr, mDecoder.DBConnectionLap)

            dataTableBL0.Clear()
            da1.Fill(dataTableBL0)


            da1.Dispose()

            ' Clearing and re-adding items means the user's choice is made from the fresh list;
            ' any class text remains in the SQL parameter, not in the query string.
            ComboBoxMainClassSelect.Items.Clear()
            ComboBoxMainClassSelect.Items.Add("< ALL >")
            ComboBoxMainClassSelect.Items.Add("< RUN >")

            For i = 0 To dataTableBL0.Rows.Count - 1
                ComboBoxMainClassSelect.Items.Add(dataTableBL0.Rows(i)("class"))
            Next
        Catch ex As Exception
            mLogger.PostExceptionLog("ComboBoxMainClassSelect_MouseDown", ex.Message)

        End Try

    End Sub

    Private Sub ComboBoxMainClassSelect_MouseCaptureChanged(sender As Object, e As System.EventArgs) Handles ComboBoxMainClassSelect.MouseCaptureChanged
        ' VB compares Nothing equal to "", so closing the list without a choice falls back to "<
        ' ALL >".
        If ComboBoxMainClassSelect.SelectedItem = "" Then
            ComboBoxMainClassSelect.SelectedItem = "< ALL >"
        End If

    End Sub

    ''' <summary>
    ''' Only marks the view dirty; the rebuild happens on the next TimerUpdateView1 tick.
    ''' </summary>
    Private Sub ComboBoxMainClassSelect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxMainClassSelect.SelectedIndexChanged
        mDecoder.DirtyFlg = True
    End Sub

    Private Sub CheckBoxToday_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxToday.Click
        Try
            ' Calls the tick handler directly so the today filter takes effect at once instead of
            ' waiting for the timer.
            mDecoder.DirtyFlg = True
            TimerUpdateView1_Tick(Me, e)

        Catch ex As Exception
            mLogger.PostExceptionLog("CheckBoxToday_Click", ex.Message)
        End Try
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        ' The view timer is paused while a key is held in the ranking grid and restarted by KeyUp,
        ' so a refresh cannot reselect a row in the middle of keyboard navigation.
        TimerUpdateView1.Stop()
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            e.Handled = True
        End If

    End Sub

    Private Sub DataGridView1_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyUp
        ' Restarts the view refresh paused by DataGridView1_KeyDown.
        TimerUpdateView1.Start()
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

    End Sub

    ''' <summary>
    ''' A ranking click rebuilds the session grid and then the lap grid. Both clicked flags are
    ''' reset first, so the newest session and its last lap are selected. UpdateView3 reads the
    ''' session grid's selection, which UpdateView2 has just set.
    ''' </summary>
    Private Sub DataGridView1_CellMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseClick
        Try
            If DataGridView1.SelectedRows.Count > 0 Then
                dataGridClicked2 = False
                UpdateView2(CType(DataGridView1.SelectedRows(0).Cells("TPNum").Value, String))
                UpdateChartLap2()

                dataGridClicked3 = False
                UpdateView3(CType(DataGridView2.SelectedRows(0).Cells("session_id").Value, String))
                UpdateChartLap3()
            End If
        Catch ex As Exception
            mLogger.PostExceptionLog("DataGridView1_CellMouseClick", ex.Message)
        End Try
    End Sub

    Private Sub DataGridView1_CellMouseDown(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        Try
            ' A right click selects the row under the pointer, so handlers that read
            ' SelectedRows(0) act on that row; a header click gives RowIndex -1 and is logged by
            ' the Catch.
            If e.Button = Windows.Forms.MouseButtons.Right Then
                DataGridView1.ClearSelection()
                DataGridView1.Rows(e.RowIndex).Selected = True
            End If

        Catch ex As Exception
            mLogger.PostExceptionLog("DataGridView1_CellMouseDown", ex.Message)

        End Try

    End Sub

    Private Sub DataGridView1_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseUp
        ' Also restarts the view timer, as KeyUp does.
        TimerUpdateView1.Start()
    End Sub

    Private Sub DataGridView1_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        ' Running transponders get a pink R cell.
        If CType(sender, DataGridView).Columns(e.ColumnIndex).Name = "R" AndAlso TypeOf e.Value Is String Then
            If CStr(e.Value) = "R" Then
                e.CellStyle.BackColor = Color.Pink
            End If
        End If

    End Sub

    Private Sub DataGridView2_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        Try
            ' Setting dataGridClicked2 makes later UpdateView2 runs keep this session selected,
            ' instead of jumping to the newest one.
            If DataGridView2.SelectedRows.Count > 0 Then
                dataGridClicked2 = True
                dataGridClicked3 = False
                UpdateView3(CType(DataGridView2.SelectedRows(0).Cells("session_id").Value, String))
                UpdateChartLap3()

            End If
        Catch ex As Exception
            mLogger.PostExceptionLog("DataGridView2_CellClick", ex.Message)
        End Try
    End Sub

    Private Sub DataGridView2_CellMouseDown(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView2.CellMouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                DataGridView2.ClearSelection()
                DataGridView2.Rows(e.RowIndex).Selected = True
            End If


        Catch ex As Exception
            mLogger.PostExceptionLog("DataGridView2_CellMouseDown", ex.Message)

        End Try

    End Sub


    Private Sub DataGridView2_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView2.CellFormatting
        ' Highlights every session whose best lap equals the transponder's overall best from the
        ' ranking row, found by value comparison of the two Double cells. This reads the ranking
        ' grid's selected row, so it needs one.
        If CType(sender, DataGridView).Columns(e.ColumnIndex).Name = "BestLap" AndAlso TypeOf e.Value Is Double Then
            If DataGridView1.SelectedRows(0).Cells("BestLap").Value IsNot System.DBNull.Value Then
                If e.Value = DataGridView1.SelectedRows(0).Cells("BestLap").Value Then
                    e.CellStyle.BackColor = Color.Yellow
                End If
            End If
        End If

    End Sub

    Private Sub TimerADMessage_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerADMessage.Tick
        Dim message As String

        ' Each tick shows the next advertising message; an empty string stops the rotation for
        ' good.
        message = mAddMsg.GetADMessage

        If message = "" Then
            TimerADMessage.Stop()
        Else

            TextBoxMarquee.ForeColor = Color.White
            TextBoxMarquee.Text = message

        End If
    End Sub

    Private Sub ButtonBLChart_Click(sender As System.Object, e As System.EventArgs) Handles ButtonBLChartUpdate.Click
        Dim selectStr As String
        Dim da1 As SQLiteDataAdapter
        Dim i As Integer
        Dim classStr As String
        Dim hideItem As String

        Try
            ' "< ALL >" adds no class condition; any other choice adds the @class fragment, bound
            ' below from the same text.
            If ComboBoxBestLapClassSelect.Text = "< ALL >" Then
                classStr = ""
            Else
                classStr = " and m_tp.class=@class "
            End If


            hideItem = ""
            'セクレトモードなら条件追加
            If My.Settings.secretMode = True Then
                hideItem = " and (m_tp.data_hide = 0 or m_tp.data_hide is null)"
            End If


            ' The day is "< Today >" or a 'YYYY-MM-DD' item from the date list, compared against
            ' date(session_start_time). The ranking's best lap ignores sessions with laps = 0
            ' through the CASE inside min.
            If ComboBoxBestLapDateSelect.Text = "< Today >" Then
                If My.Settings.displayData = 0 Then
                    selectStr = "select session_h.tp_no TPNum, m_tp.class Class, m_tp.driver_name Driver, count(session_h.session_id) Run, sum(session_h.laps) Laps, cast(min(case when session_h.laps=0 then null else session_h.best_lap end) as real)/1000 BestLap, case when sum(run_flg)=1 then 'R' else '' end R from session_h left join m_tp on session_h.tp_no=m_tp.tp_no where session_h.session_start_time > date('now', 'localtime') " + classStr + hideItem + " group by session_h.tp_no order by BestLap"
                Else
                    selectStr = "select session_h.tp_no TPNum, m_tp.class Class, m_tp.driver_name Driver, count(session_h.session_id) Run, sum(session_h.laps) Laps, cast(min(case when session_h.laps=0 then null else session_h.best_lap end) as real)/1000 BestLap, case when sum(run_flg)=1 then 'R' else '' end R from session_h left join m_tp on session_h.tp_no=m_tp.tp_no where session_h.session_start_time > '" + TodayStr + "'  " + classStr + hideItem + " group by session_h.tp_no order by BestLap"

                End If
            Else
                selectStr = "select session_h.tp_no TPNum, m_tp.class Class, m_tp.driver_name Driver, count(session_h.session_id) Run, sum(session_h.laps) Laps, cast(min(case when session_h.laps=0 then null else session_h.best_lap end) as real)/1000 BestLap, case when sum(run_flg)=1 then 'R' else '' end R from session_h left join m_tp on session_h.tp_no=m_tp.tp_no where date(session_h.session_start_time) = @date  " + classStr + hideItem + " group by session_h.tp_no order by BestLap"

            End If

            ' Both parameters are always bound; each query uses only those its text contains.
            da1 = New SQLiteDataAdapter(selectStr, mDecoder.DBConnectionLap)
            da1.SelectCommand.Parameters.AddWithValue("@class", ComboBoxBestLapClassSelect.Text)
            da1.SelectCommand.Parameters.AddWithValue("@date", ComboBoxBestLapDateSelect.Text)

            dataTableBL1.Rows.Clear()
            da1.Fill(dataTableBL1)
            da1.Dispose()


            ChartBL.Series.Clear()

            ' One query per ranked transponder, each adding a point series named by its index, so
            ' series i lines up with row i of dataTableBL1.
            For i = 0 To dataTableBL1.Rows.Count - 1

                If ComboBoxBestLapDateSelect.Text = "< Today >" Then
                    If My.Settings.displayData = 0 Then
                        selectStr = "select session_start_time StartTime, cast(best_lap as real)/1000 BestLap, best_lap_at at, round(cast(session_time as real)/1000/laps, 3) AveLap from session_h where tp_no=@tpno and session_start_time > date('now', 'localtime') order by session_id"
                    Else
                        selectStr = "select session_start_time StartTime, cast(best_lap as real)/1000 BestLap, best_lap_at at, round(cast(session_time as real)/1000/laps, 3) AveLap from session_h where tp_no=@tpno  and session_start_time > '" + TodayStr + "' order by session_id"

                    End If
                Else
                    selectStr = "select session_start_time StartTime, cast(best_lap as real)/1000 BestLap, best_lap_at at, round(cast(session_time as real)/1000/laps, 3) AveLap from session_h where tp_no=@tpno and date(session_h.session_start_time) = @date order by session_id"

                End If

                da1 = New SQLiteDataAdapter(selectStr, mDecoder.DBConnectionLap)
                da1.SelectCommand.Parameters.AddWithValue("@tpno", dataTableBL1.Rows(i)("TPNum").ToString)
                da1.SelectCommand.Parameters.AddWithValue("@date", ComboBoxBestLapDateSelect.Text)

                dataTableBL2.Clear()
                da1.Fill(dataTableBL2)
                da1.Dispose()

                ChartBL.Series.Add(CStr(i))
                ChartBL.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.Point

                ' The legend falls back to the transponder number when the driver name is NULL or
                ' empty.
                If dataTableBL1.Rows(i)("Driver") Is System.DBNull.Value Then
                    ChartBL.Series(i).LegendText = dataTableBL1.Rows(i)("TPNum").ToString
                ElseIf dataTableBL1.Rows(i)("Driver") = "" Then
                    ChartBL.Series(i).LegendText = dataTableBL1.Rows(i)("TPNum").ToString
                Else
                    ChartBL.Series(i).LegendText = dataTableBL1.Rows(i)("Driver").ToString
                End If

                For j = 0 To dataTableBL2.Rows.Count - 1

                    ' Only positive best laps are plotted, each at its session start, which is
                    ' parsed with an exact "yyyy-MM-dd HH:mm:ss" pattern; start times stored in
                    ' any other form throw and end the update in the Catch.
                    If dataTableBL2.Rows(j)("BestLap") > 0 Then
                        ChartBL.Series(i).Points.AddXY(DateTime.ParseExact(dataTableBL2.Rows(j)("StartTime").ToString, "yyyy-MM-dd HH:mm:ss", Nothing), dataTableBL2.Rows(j)("BestLap"))
                    End If

                Next

            Next

            ' The Y axis runs from lapMin to lapMin plus the chosen range. Example: lapMin 30 and
            ' range "10" give 30 to 40 seconds.
            ChartBL.ChartAreas(0).AxisY.Minimum = My.Settings.lapMin
            ChartBL.ChartAreas(0).AxisY.Maximum = ChartBL.ChartAreas(0).AxisY.Minimum + CType(ComboBoxBestLapChartRange.Text, Integer)

        Catch ex As Exception
            mLogger.PostExceptionLog("ButtonBLChart_Click", ex.Message)
        End Try


    End Sub

    Private Sub ComboBoxBestLapDateSelect_MouseCaptureChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxBestLapDateSelect.MouseCaptureChanged
        If ComboBoxBestLapDateSelect.SelectedItem = "" Then
            ComboBoxBestLapDateSelect.SelectedItem = "< Today >"
        End If

    End Sub

    Private Sub ComboBoxBestLapClassSelect_MouseCaptureChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxBestLapClassSelect.MouseCaptureChanged
        If ComboBoxBestLapClassSelect.SelectedItem = "" Then
            ComboBoxBestLapClassSelect.SelectedItem = "< ALL >"
        End If
    End Sub

    Private Sub ComboBoxBestLapChartRange_MouseCaptureChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxBestLapChartRange.MouseCaptureChanged
        If ComboBoxBestLapChartRange.SelectedItem = "" Then
            ComboBoxBestLapChartRange.SelectedItem = "10"
        End If
    End Sub

    Private Sub ComboBoxBestLapDateSelect_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxBestLapDateSelect.MouseDown
        Dim selectstr As String
        Dim da1 As SQLiteDataAdapter
        Dim i As Integer

        Try
            ' Lists days that have sessions within the last chartRange days. Example: chartRange
            ' 14 keeps dates strictly after today minus 14 days, which is the last 13 days plus
            ' today. Dates come back as 'YYYY-MM-DD' and so match the @date comparisons elsewhere.
            selectstr = "select date(session_start_time) s_date, count(*) from session_h where date(session_start_time) > date('now','localtime', '-" + My.Settings.chartRange.ToString + " days') group by date(session_start_time)"

            da1 = New SQLiteDataAdapter(selectstr, mDecoder.DBConnectionLap)

            dataTableBL0.Clear()
            da1.Fill(dataTableBL0)
            da1.Dispose()

            ComboBoxBestLapDateSelect.Items.Clear()
            ComboBoxBestLapDateSelect.Items.Add("< Today >")

            For i = 0 To dataTableBL0.Rows.Count - 1
                ComboBoxBestLapDateSelect.Items.Add(dataTableBL0.Rows(i)("s_date"))
            Next
        Catch ex As Exception
            mLogger.PostExceptionLog("ComboBoxBestLapDateSelect_MouseDown", ex.Message)

        End Try
    End Sub

    Private Sub ComboBoxBestLapClassSelect_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxBestLapClassSelect.MouseDown
        Dim selectstr As String
        Dim da1 As SQLiteDataAdapter

        Dim i As Integer


        Try
            ' Lists classes for the chosen day only, so the class choices match the data the chart
            ' will show.
            If ComboBoxBestLapDateSelect.Text = "< Today >" Then
                If My.Settings.displayData = 0 Then
                    selectstr = "select m_tp.class, count(*) from session_h left join m_tp on session_h.tp_no=m_tp.tp_no where session_start_time > date('now', 'localtime') group by m_tp.class"
                Else
                    selectstr = "select m_tp.class, count(*) from session_h left join m_tp on session_h.tp_no=m_tp.tp_no where session_start_time > '" + TodayStr + "' group by m_tp.class"

                End If
            Else
                selectstr = "select m_tp.class, count(*) from session_h left join m_tp on session_h.tp_no=m_tp.tp_no where date(session_h.session_start_time) = @date group by m_tp.class"

            End If

            da1 = New SQLiteDataAdapter(selectstr, mDecoder.DBConnectionLap)
            da1.SelectCommand.Parameters.AddWithValue("@date", ComboBoxBestLapDateSelect.Text)

            dataTableBL0.Clear()
            da1.Fill(dataTableBL0)

            da1.Dispose()

            ComboBoxBestLapClassSelect.Items.Clear()
            ComboBoxBestLapClassSelect.Items.Add("< ALL >")


            For i = 0 To dataTableBL0.Rows.Count - 1
                ' A NULL class becomes "" through DBNull.ToString and is skipped with empty names.
                If dataTableBL0.Rows(i)("class").ToString <> "" Then
                    ComboBoxBestLapClassSelect.Items.Add(dataTableBL0.Rows(i)("class"))
                End If
            Next
        Catch ex As Exception
            mLogger.PostExceptionLog("ComboBoxBestLapClassSelect_MouseDown", ex.Message)

        End Try
    End Sub

    Private Sub ButtonNoiseChartUpdate_Click(sender As System.Object, e As System.EventArgs) Handles ButtonNoiseChartUpdate.Click
        Dim selectStr As String
        Dim da1 As SQLiteDataAdapter
        Dim i As Integer

        Try
            ' Builds noise lines from the noise database and signal points from the lap database
            ' for the same day. "< Today >" uses date('now','localtime'); any other item is a
            ' 'YYYY-MM-DD' string bound to @date.
            If ComboBoxNoiseDateSelect.Text = "< Today >" Then
                selectStr = "select log_time, max, min, ave, cnt from noise_data where log_time > date('now', 'localtime') order by log_time"
            Else
                selectStr = "select log_time, max, min, ave, cnt from noise_data where date(log_time) = @date order by log_time"
            End If

            ' The noise samples come from the separate noise connection, not the lap one.
            da1 = New SQLiteDataAdapter(selectStr, mDecoder.DBConnectionNoise)
            da1.SelectCommand.Parameters.AddWithValue("@date", ComboBoxNoiseDateSelect.Text)

            dataTableNoise.Rows.Clear()
            da1.Fill(dataTableNoise)
            da1.Dispose()

            ChartNoise.Series("Noise Max").Points.Clear()
            ChartNoise.Series("Noise Min").Points.Clear()
            ChartNoise.Series("Noise Ave").Points.Clear()

            For i = 0 To dataTableNoise.Rows.Count - 1
                ChartNoise.Series("Noise Max").Points.AddXY(DateTime.ParseExact(CType(dataTableNoise.Rows(i)("log_time"), String), "yyyy-MM-dd HH:mm:ss", Nothing), dataTableNoise.Rows(i)("Max"))
                ChartNoise.Series("Noise Min").Points.AddXY(DateTime.ParseExact(CType(dataTableNoise.Rows(i)("log_time"), String), "yyyy-MM-dd HH:mm:ss", Nothing), dataTableNoise.Rows(i)("Min"))
                ChartNoise.Series("Noise Ave").Points.AddXY(DateTime.ParseExact(CType(dataTableNoise.Rows(i)("log_time"), String), "yyyy-MM-dd HH:mm:ss", Nothing), dataTableNoise.Rows(i)("Ave"))
            Next

            ' The same table is reused for the signal query; Rows.Clear keeps the noise columns,
            ' and Fill adds the session_d columns beside them, so each cell is read by name.
            If ComboBoxNoiseDateSelect.Text = "< Today >" Then
                selectStr = "select strength, hit, rec_time from session_d where rec_time > date('now', 'localtime') order by rec_time"
            Else
                selectStr = "select strength, hit, rec_time from session_d where date(rec_time) = @date order by rec_time"
            End If

            da1 = New SQLiteDataAdapter(selectStr, mDecoder.DBConnectionLap)
            da1.SelectCommand.Parameters.AddWithValue("@date", ComboBoxNoiseDateSelect.Text)
            dataTableNoise.Rows.Clear()
            da1.Fill(dataTableNoise)
            da1.Dispose()


            ChartNoise.Series("Signal Strength").Points.Clear()
            ChartNoise.Series("Signal Hit").Points.Clear()
            For i = 0 To dataTableNoise.Rows.Count - 1
                ChartNoise.Series("Signal Strength").Points.AddXY(DateTime.ParseExact(CType(dataTableNoise.Rows(i)("rec_time"), String), "yyyy-MM-dd HH:mm:ss", Nothing), dataTableNoise.Rows(i)("strength"))
                ChartNoise.Series("Signal Hit").Points.AddXY(DateTime.ParseExact(CType(dataTableNoise.Rows(i)("rec_time"), String), "yyyy-MM-dd HH:mm:ss", Nothing), dataTableNoise.Rows(i)("hit"))
            Next

        Catch ex As Exception
            mLogger.PostExceptionLog("ButtonNoiseChartUpdate_Click", ex.Message)
        End Try
    End Sub

    Private Sub ComboBoxNoiseDateSelect_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxNoiseDateSelect.MouseDown
        Dim selectstr As String
        Dim da1 As SQLiteDataAdapter
        Dim i As Integer

        Try
            ' Offers only days with noise samples in the last chartRange days, in the same
            ' 'YYYY-MM-DD' form used by the chart query.
            selectstr = "select date(log_time) l_date, count(*) from noise_data where date(log_time) > date('now','localtime', '-" + My.Settings.chartRange.ToString + " days') " + " group by date(log_time)"

            da1 = New SQLiteDataAdapter(selectstr, mDecoder.DBConnectionNoise)

            dataTableNoise0.Clear()
            da1.Fill(dataTableNoise0)
            da1.Dispose()

            ComboBoxNoiseDateSelect.Items.Clear()
            ComboBoxNoiseDateSelect.Items.Add("< Today >")

            For i = 0 To dataTableNoise0.Rows.Count - 1
                ComboBoxNoiseDateSelect.Items.Add(dataTableNoise0.Rows(i)("l_date"))
            Next

        Catch ex As Exception
            mLogger.PostExceptionLog("ComboBoxNoiseDateSelect_MouseDown", ex.Message)

        End Try

    End Sub

    Public Function LicenseRegist(pPassCode As String) As Integer
        ' Returns the license server's code unchanged and logs it: 0 success, 1 wrong pass code, 2
        ' PC not licensed, -1 no network. Any other code is returned without a log entry. The pass
        ' code is included in each log text.
        LicenseRegist = mLicense.LicecseRegistPost(pPassCode)

        If LicenseRegist = 0 Then
            mLogger.PostPGStatus("License Regist", "OK " & pPassCode)
        Else
            If LicenseRegist = 1 Then
                mLogger.PostPGStatus("Error", "License Regist Pass Code False " & pPassCode)
            End If
            If LicenseRegist = 2 Then
                mLogger.PostPGStatus("Error", "License Regist This PC not Licensed " & pPassCode)
            End If
            If LicenseRegist = -1 Then
                mLogger.PostPGStatus("Error", "License Regist Network not Connected " & pPassCode)
            End If
        End If

    End Function

    Public Sub DeleteAllData()
        ' Each database is backed up before its data is deleted, lap data first and then noise
        ' data.
        mDecoder.DBBackupLapData()
        mDecoder.DBDeleteAllLapData()

        mDecoder.DBBackupNoiseData()
        mDecoder.DBDeleteAllNoiseData()

        mLogger.PostPGStatus("PG", "Delete All Data")

    End Sub


    Private Sub ButtonConfig_Click(sender As System.Object, e As System.EventArgs) Handles ButtonConfig.Click
        Dim result As DialogResult
        Dim comPortName As String

        Try
            ' The configuration form opens only after the password matches configPasswd. A wrong
            ' password is logged; a cancel does nothing.
            result = DialogConfigPasswd.ShowDialog()

            If result = Windows.Forms.DialogResult.OK Then
                If DialogConfigPasswd.TextBoxPassword.Text = My.Settings.configPasswd Then
                    FormConfig.Connection = mDecoder.DBConnectionLap
                    FormConfig.ShowDialog()
                    mDecoder.DirtyFlg = True

                    mLogger.PostPGStatus("PG", "CONFIG CLOSE")
                    comPortName = FormConfig.GetComportName()
                    ' The serial port is reopened only when the configured port name differs from
                    ' the one in use.
                    If Not mDecoder.ComPortName = comPortName Then
                        mDecoder.SerialClose()
                        mDecoder.SerialConnect(comPortName)
                        mLogger.PostPGStatus("PG", "COM PORT CHANGE")

                    End If
                Else
                    MsgBox(My.Resources.MainString1, MsgBoxStyle.Information)
                    mLogger.PostPGStatus("Error", "Config Password")
                End If
            End If

            ' Runs after any outcome, since the lapMail setting may have changed in the
            ' configuration form.
            TextBoxNetStatus.Visible = My.Settings.lapMail

        Catch ex As Exception
            mLogger.PostExceptionLog("ButtonConfig_Click", ex.Message)

        End Try
    End Sub

    Private Sub ButtonAbout_Click(sender As System.Object, e As System.EventArgs) Handles ButtonAbout.Click

        DialogAbout.ShowDialog()

    End Sub

    Private Sub ToolStripMenuMailSend_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuMailSend.Click

        Try

            ' Mail is sent for the selected session only, and only when lap mail is enabled; the
            ' result picks the success or failure message.
            If DataGridView2.SelectedRows.Count > 0 Then
                If My.Settings.lapMail = True Then
                    If mDecoder.LapMailNow(CType(DataGridView2.SelectedRows(0).Cells("session_id").Value, Integer)) Then
                        MsgBox(My.Resources.MainString13, MsgBoxStyle.Information, "Lap Mail")
                    Else
                        MsgBox(My.Resources.MainString14 + vbCr + My.Resources.MainString15, MsgBoxStyle.Information, "Lap Mail")
                    End If
                Else
                    MsgBox(My.Resources.MainString16, MsgBoxStyle.Information, "Lap Mail")
                End If
            End If
        Catch ex As Exception
            mLogger.PostPGStatus("ToolStripMenuMailSend_Click", ex.Message)
        End Try
    End Sub

    Private Sub RegisterNameToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RegisterNameToolStripMenuItem.Click
        ShowTPMaster()
    End Sub

    Private Sub ShowTPMaster()

        Try
            ' With registNamePasswd set, the same password check as the configuration button
            ' guards the name editor.
            If My.Settings.registNamePasswd = True Then
                If DialogConfigPasswd.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If DialogConfigPasswd.TextBoxPassword.Text <> My.Settings.configPasswd Then
                        MsgBox(My.Resources.MainString1, MsgBoxStyle.Information)
                        mLogger.PostPGStatus("Error", "ShowTPMaster Password")
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            End If

            If DataGridView1.SelectedRows.Count > 0 Then

                ' The transponder editor opens for the selected ranking row in non-admin mode.
                FormTP.SetTPNum(DataGridView1.SelectedRows(0).Cells("TPNum").Value.ToString())

                FormTP.mAdminMode = False

                FormTP.ShowDialog()
                ' Names may have changed, so the next tick rebuilds the views.
                mDecoder.DirtyFlg = True

            End If
        Catch ex As Exception
            mLogger.PostExceptionLog("ShowTPMaster ", ex.Message)
        End Try
    End Sub

    Private Sub ToolStripMenuItemEdit_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItemEdit.Click
        ShowLapEdit()
    End Sub

    Private Sub ShowLapEdit()
        Dim selectedTPNum As String

        Try

            ' The TPNum is captured before editing because the refreshes below rebuild the ranking
            ' and may move the selection.
            If DataGridView1.SelectedRows.Count > 0 Then
                selectedTPNum = DataGridView1.SelectedRows(0).Cells("TPNum").Value.ToString()
            Else
                selectedTPNum = ""
            End If


            If DataGridView3.SelectedRows.Count > 0 Then
                ' Laps of a session that is still running cannot be edited.
                If DataGridView2.SelectedRows(0).Cells("R").Value = "1" Then
                    MsgBox(My.Resources.MainString11, MsgBoxStyle.Information, Title:="LAP Edit")
                    Exit Sub
                End If

                ' Lap 0 gets a message and cannot be edited.
                If DataGridView3.SelectedRows(0).Cells("Lap").Value = "0" Then
                    MsgBox(My.Resources.MainString12, MsgBoxStyle.Information, Title:="LAP Edit")
                Else


                    ' After the edit dialog closes, the views are rebuilt in dependency order:
                    ' ranking, reselect the transponder, its sessions, then the selected session's
                    ' laps.
                    FormLap.SetLap(DataGridView2.SelectedRows(0).Cells("session_id").Value.ToString(), DataGridView3.SelectedRows(0).Cells("Lap").Value.ToString())

                    FormLap.ShowDialog()

                    'トップ１の更新　DataGridView1
                    UpdateView1()

                    SearchView1(selectedTPNum)

                    'ID選択　を更新
                    UpdateView2(selectedTPNum)
                    UpdateChartLap2()

                    'selected id を更新
                    UpdateView3(DataGridView2.SelectedRows(0).Cells("session_id").Value.ToString())
                    UpdateChartLap3()
                End If
            End If
        Catch ex As Exception
            mLogger.PostExceptionLog("ShowLapEdit", ex.Message)

        End Try
    End Sub

    Public Sub SearchView1(ByVal strSearch As String)
        ' Selects the first row whose TPNum starts with the search text and scrolls it to the top.
        ' Example: searching "12" stops at the first of "123" or "12" in row order. An empty text
        ' matches the first row.
        Dim i As Integer

        'DataGridViewの列の数だけループ
        For i = 0 To DataGridView1.Rows.Count - 1
            '特定の列の値と検索値が合致するか調べる
            If Regex.IsMatch(DataGridView1.Rows(i).Cells("TPNum").Value.ToString(), "^" & strSearch) Then
                '合致した場合は、その行を選択・表示して終了
                DataGridView1.Rows(i).Selected = True
                DataGridView1.FirstDisplayedScrollingRowIndex = i

                Exit For
            End If
        Next
    End Sub

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Text = Text + " Type K"
        ' The noise text box starts hidden even though the clock timer keeps updating it.
        TextBoxNoise.Visible = False

    End Sub

    Private Sub LabelDriverCount_Click(sender As System.Object, e As System.EventArgs) Handles LabelDriverCount.Click
        Dim result As String
        Dim selectionFilePath As String


        ' Export always asks for the configuration password, whatever the password settings say.
        If DialogConfigPasswd.ShowDialog = Windows.Forms.DialogResult.OK Then
            If DialogConfigPasswd.TextBoxPassword.Text <> My.Settings.configPasswd Then
                MsgBox(My.Resources.MainString1, MsgBoxStyle.Information)
                mLogger.PostPGStatus("Error", "ExportCSV Password")
                Exit Sub
            End If

            Try
                result = ""


                With dataTable1
                    For i = 0 To .Rows.Count - 1
                        ' Writes one tab-separated line per ranking row: TPNum, driver,
                        ' driver_name_sub, team, best lap, Cont3, then class, which is filled only
                        ' when "< ALL >" is selected. "n3" uses the current culture, so 1234.5
                        ' becomes "1,234.500" under en-US.
                        Dim bestLapWork As Double = CType(.Rows(i)("BestLap"), Double)
                        Dim cont3Work As Double = CType(.Rows(i)("Cont3"), Double)
                        Dim classString As String = ""

                        'とりあえずクラス
                        If ComboBoxMainClassSelect.SelectedItem.ToString = "< ALL >" Then
                            classString = .Rows(i)("Class").ToString
                        End If


                        result = result + .Rows(i)("TPNum").ToString + vbTab + .Rows(i)("Driver").ToString + vbTab + .Rows(i)("driver_name_sub").ToString + vbTab + .Rows(i)("Team").ToString + vbTab + bestLapWork.ToString("n3") + vbTab + cont3Work.ToString("n3") + vbTab + classString + vbCrLf


                    Next
                End With

                selectionFilePath = ComboBoxMainClassSelect.SelectedItem.ToString

                If selectionFilePath = "" Then
                    selectionFilePath = "all"
                End If

                ' The file goes to the desktop as list_<selection>.txt, cleaned by ValidFileName.
                ' Example: "< ALL >" becomes "list___ALL__.txt".
                selectionFilePath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory) + "\" + ValidFileName("list_" + selectionFilePath + ".txt")
                ' Overwrites any earlier export of the same selection, written as UTF-8.
                My.Computer.FileSystem.WriteAllText(selectionFilePath, result, False, System.Text.Encoding.UTF8)

                MsgBox("Export Finish", MsgBoxStyle.OkOnly, Title:=Nothing)

            Catch ex As Exception
                mLogger.PostExceptionLog("ExportCSV", ex.Message)

            End Try
        End If

    End Sub

    Public Shared Function ValidFileName(s As String) As String

        ' Replaces each character Windows forbids in file names, then each space, with "_".
        Dim result As String = s

        For Each c In System.IO.Path.GetInvalidFileNameChars()
            result = result.Replace(c, "_")
        Next

        Return result.Replace(" ", "_")
    End Function

    Private Sub FormMain_Resize(sender As System.Object, e As System.EventArgs) Handles MyBase.Resize
        ' Rebuilds the ranking straight away so the columns refit the new width; DirtyFlg is not
        ' cleared here.
        UpdateView1()
    End Sub

    Private Sub DataGridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView2.KeyDown
        ' Flags Enter, Up and Down as handled in the session grid, as in the ranking grid, but
        ' without pausing the timer.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            e.Handled = True
        End If
    End Sub

    Private Sub DataGridView3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView3.KeyDown
        ' The same key handling for the lap grid.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            e.Handled = True
        End If
    End Sub


    Private Sub TimerGC_Tick(sender As System.Object, e As System.EventArgs) Handles TimerGC.Tick
        ' A separate timer that forces a single collection, apart from the collections in the view
        ' refresh.
        System.GC.Collect()

    End Sub

End Class
