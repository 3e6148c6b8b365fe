''' <summary>
''' The six forms, each through FormMain's own handler. The dialogs that the
''' handlers open are answered by Answer's timer, which also closes anything unexpected so that
''' no test can wait for a click.
''' </summary>
Public Class FormTests
    Implements IDisposable

    Private ReadOnly mForm As New Practice2.FormMain
    Private ReadOnly mDecoder As Practice2.CDecoderICTag = MainDecoder()
    ''' <summary>
    ''' Exceptions from UI handlers and every dialog the Answer timer did not expect are collected
    ''' here. Done asserts the list is empty.
    ''' </summary>
    Private ReadOnly mErrors As New List(Of String)
    ''' <summary>
    ''' Every window the Answer timer has met is kept here, so Done can dispose it.
    ''' </summary>
    Private ReadOnly mAnswered As New List(Of Form)

    Public Sub New()
        ' Without this handler, an exception thrown inside a dialog's message loop would not reach
        ' mErrors.
        AddHandler Application.ThreadException, AddressOf OnThreadException
        For Each table In {"session_d", "session_h", "m_tp"}
            Sql("delete from " + table)
        Next
        ' What FormMain_Load does behind the licence check.
        Run("InitItems")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Application.ThreadException, AddressOf OnThreadException
        ' Tests change comPort, secretMode, shutdownPasswd, serviceUrl and other settings, so all
        ' of them go back to defaults after each test.
        Practice2.My.Settings.Reset()
        mForm.Dispose()
    End Sub

    Private Sub OnThreadException(sender As Object, e As Threading.ThreadExceptionEventArgs)
        mErrors.Add(e.Exception.Message)
    End Sub

    Private Shared Function Sql(pSql As String, ParamArray pValues() As Object) As Object
        Return Scalar(Practice2.FormMain.con, pSql, pValues)
    End Function

    ''' <summary>A session of transponder pTPNo with lap 0 and the given lap times (ms).</summary>
    Private Shared Sub AddSession(pId As Long, pTPNo As Long, pRunFlg As Integer, ParamArray pLapTimes() As Integer)
        Dim sessionTime As Integer = 0
        ' The header starts with placeholder figures, which UpdateSessionH below recomputes from
        ' the detail rows.
        Sql("insert into session_h values(@p0, @p1, @p2, 0, 0, 999999, 0, 999999, 999999, @p3)", pId, pTPNo, Now.ToString("yyyy-MM-dd HH:mm:ss"), pRunFlg)
        ' The loop runs to Length inclusive, so lap 0 with time 0 comes first. For laps 30000 and
        ' 31000 it writes laps 0, 1 and 2, with session times 0, 30000 and 61000.
        For lap = 0 To pLapTimes.Length
            Dim lapTime As Integer = If(lap = 0, 0, pLapTimes(lap - 1))
            sessionTime += lapTime
            Sql("insert into session_d values(@p0, @p1, @p2, @p3, @p4, 10, 100, 0, @p5)", pId, lap, 1000000 + sessionTime, sessionTime, lapTime, Now.ToString("yyyy-MM-dd HH:mm:ss"))
        Next
        Practice2.CDecoder_Base.UpdateSessionH(Practice2.FormMain.con, pId)
    End Sub

    Private Function Run(pName As String, ParamArray pArgs() As Object) As Object
        Return CallPrivate(mForm, pName, pArgs)
    End Function

    Private Sub Click(pHandler As String)
        Run(pHandler, Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Runs one step for each modal window that opens, in order, from a timer. A window with no
    ''' step left, or any window after 20 s, is cancelled and counted as an error.
    ''' </summary>
    Private Function Answer(ParamArray pSteps() As Action(Of Form)) As Timer
        Dim steps As New Queue(Of Action(Of Form))(pSteps)
        Dim handled As Form = Nothing
        Dim deadline As DateTime = Now.AddSeconds(20)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick,
            Sub()
                ' Once the answered window has closed, it is forgotten, so the next modal window,
                ' or the same one shown again, is answered afresh.
                If handled IsNot Nothing AndAlso Not handled.Visible Then handled = Nothing
                ' The last visible modal form in OpenForms is the top of any stack of nested
                ' dialogs.
                Dim top As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible AndAlso f.Modal)
                If top Is Nothing OrElse top Is handled Then
                    ' While the answered window is still open, the timer waits. Past the deadline,
                    ' that window is cancelled as an error as well.
                    If top Is Nothing OrElse Now < deadline Then Exit Sub
                End If
                handled = top
                mAnswered.Add(top)
                If steps.Count = 0 OrElse Now > deadline Then
                    mErrors.Add("unexpected " + top.Name + " " + MsgText(top))
                    ' Setting DialogResult on a modal form closes it, which ends the ShowDialog
                    ' the test is blocked in.
                    top.DialogResult = DialogResult.Cancel
                    Exit Sub
                End If
                Dim stepNow As Action(Of Form) = steps.Dequeue()
                ' The step runs after this tick returns: a window it opens then still gets ticks.
                top.BeginInvoke(New MethodInvoker(
                    Sub()
                        Try
                            stepNow(top)
                        Catch ex As Exception
                            mErrors.Add(top.Name + ": " + ex.Message)
                            top.DialogResult = DialogResult.Cancel
                        End Try
                    End Sub))
            End Sub
        ' This is a Windows Forms timer. It ticks on the UI thread, including inside the message
        ' loop of each ShowDialog, which is how it reaches dialogs while the test's click is still
        ' blocked.
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' The answered windows are disposed here, message boxes before their owners: Mono's
    ''' finalizer of an owned form lays out its owner, which fails once the process is ending.
    ''' </summary>
    Private Sub Done(pTimer As Timer)
        pTimer.Dispose()
        mAnswered.AsEnumerable.Reverse.ToList.ForEach(Sub(f) f.Dispose())
        ' The check comes after disposal, so a failure still leaves no answered window undisposed.
        Assert.Empty(mErrors)
    End Sub

    Private Shared Function Password(pText As String) As Action(Of Form)
        Return Sub(f)
                   Dim d As Practice2.DialogConfigPasswd = CType(f, Practice2.DialogConfigPasswd)
                   ' Each password dialog must open with an empty box.
                   Assert.Equal("", d.TextBoxPassword.Text)
                   d.TextBoxPassword.Text = pText
                   d.OK_Button.PerformClick()
               End Sub
    End Function

    Private Shared Function Message(pText As String, pAnswer As DialogResult) As Action(Of Form)
        Return Sub(f)
                   Assert.Equal(pText, MsgText(f))
                   f.DialogResult = pAnswer
               End Sub
    End Function

    <Fact>
    Public Sub ConfigWrongPasswordIsRefused()
        ' "9999" is refused with MainString1. The test then ends without a settings dialog,
        ' because no third step is queued.
        Dim t As Timer = Answer(Password("9999"), Message(Practice2.My.Resources.MainString1, DialogResult.OK))
        Click("ButtonConfig_Click")
        Done(t)
    End Sub

    <Fact>
    Public Sub ConfigSavesSettingsAndReconnectsChangedPort()
        AddSession(1, 101, 0, 30000, 31000)
        Dim t As Timer = Answer(Password("0000"),
            Sub(f)
                Dim c As Practice2.FormConfig = CType(f, Practice2.FormConfig)
                ' Changing the port makes the save reconnect the decoder, and /dev/null is a path
                ' that can be opened.
                c.ComboBoxComPort.Text = "/dev/null"
                c.ComboBoxAddInfo.SelectedIndex = 1
                c.OK_Button.PerformClick()
            End Sub)
        Click("ButtonConfig_Click")
        Done(t)
        Assert.Equal("/dev/null", Practice2.My.Settings.comPort)
        ' /dev/null opens as the decoder's port (as a plain file), so the port name changes.
        Assert.Equal("/dev/null", mDecoder.ComPortName)
        mDecoder.SerialClose()
        Assert.True(mDecoder.DirtyFlg)
        Run("UpdateView2", "101")
        ' Add-info choice 1 shows the average lap column of the sessions grid and hides the
        ' three-lap column.
        Assert.True(mForm.DataGridView2.Columns("AveLap").Visible)
        Assert.False(mForm.DataGridView2.Columns("Cont3").Visible)
    End Sub

    <Fact>
    Public Sub DeleteAllDataFromConfigBacksUpAndEmptiesViews()
        AddSession(1, 101, 0, 30000, 31000)
        Dim dbFolder As String = Practice2.My.Application.Info.DirectoryPath
        ' Files present before the test are set aside, so only the backups written by the delete
        ' are counted.
        Dim before As String() = IO.Directory.GetFiles(dbFolder, "*_*.db")
        Dim t As Timer = Answer(Password("0000"),
            Sub(f) CType(f, Practice2.FormConfig).ButtonDeleteAllData.PerformClick(),
            Message("Delete all lap and noise data? A backup is written first.", DialogResult.Yes),
            Sub(f) CType(f, Practice2.FormConfig).Cancel_Button.PerformClick())
        Click("ButtonConfig_Click")
        Done(t)
        Dim backups As String() = IO.Directory.GetFiles(dbFolder, "*_*.db").Except(before).ToArray
        ' Exactly one lap2 backup and one noise backup must appear.
        Assert.Equal({"lap2", "noise"}, backups.Select(Function(p) IO.Path.GetFileName(p).Split("_"c)(0)).OrderBy(Function(n) n))
        Array.ForEach(backups, AddressOf IO.File.Delete)
        Run("UpdateView1")
        Assert.Equal(0, mForm.DataGridView1.Rows.Count)
    End Sub

    <Fact>
    Public Sub RegisterNameShowsInRankingAndHiddenDriverDropsOutInSecretMode()
        AddSession(1, 101, 0, 30000, 31000)
        AddSession(2, 102, 0, 32000, 33000)
        Run("UpdateView1")
        ' Transponder 101 ranks first: its best lap of 30000 is faster than 102's 32000.
        mForm.DataGridView1.Rows(0).Selected = True
        Dim t As Timer = Answer(
            Sub(f)
                Dim tp As Practice2.FormTP = CType(f, Practice2.FormTP)
                ' Hiding is disabled when the form is not in admin mode.
                Assert.False(tp.CheckBoxHide.Enabled)
                tp.TextBoxDriverName.Text = "Taro"
                tp.TextBoxTeam.Text = "Team A"
                tp.TextBoxClass.Text = "GT"
                tp.OK_Button.PerformClick()
            End Sub,
            Sub(f)
                CType(f, Practice2.FormTP).CheckBoxHide.Checked = True
                CType(f, Practice2.FormTP).OK_Button.PerformClick()
            End Sub)
        Click("RegisterNameToolStripMenuItem_Click")
        Run("UpdateView1")
        Assert.Equal({"101", "Taro", "Team A", "GT"}, {"TPNum", "Driver", "Team", "Class"}.Select(Function(c) mForm.DataGridView1.Rows(0).Cells(c).Value.ToString))

        ' Hiding is left to admin mode, which no menu of FormMain opens.
        Dim admin As New Practice2.FormTP With {.mAdminMode = True}
        admin.SetTPNum("101")
        ' The admin form is shown directly, and the timer answers it with the second step, which
        ' hides transponder 101.
        admin.ShowDialog()
        Done(t)
        Practice2.My.Settings.secretMode = True
        Run("UpdateView1")
        ' With secretMode on, the hidden 101 drops out and 102 is the only row left.
        Assert.Equal("102", mForm.DataGridView1.Rows(0).Cells("TPNum").Value.ToString)
        Assert.Equal(1, mForm.DataGridView1.Rows.Count)
    End Sub

    Private Sub SelectLap(pLap As Integer)
        Run("UpdateView1")
        mForm.DataGridView1.Rows(0).Selected = True
        Run("DataGridView1_CellMouseClick", Nothing, Nothing)
        ' AddSession writes lap 0, so row n of DataGridView3 is lap n.
        mForm.DataGridView3.Rows(pLap).Selected = True
    End Sub

    <Fact>
    Public Sub LapMarkedNGIsStruckThroughAndSessionFiguresChange()
        AddSession(1, 101, 0, 30000, 31000, 29000)
        SelectLap(3)
        ' The laps are 30000, 31000 and 29000, so the best is 29 seconds, on lap 3.
        Assert.Equal("29", mForm.DataGridView2.Rows(0).Cells("BestLap").Value.ToString)
        Dim t As Timer = Answer(
            Sub(f)
                Dim lap As Practice2.FormLap = CType(f, Practice2.FormLap)
                Assert.Equal({"3", "29.000", "OK"}, {lap.LabelLap.Text, lap.LabelLapTime.Text, lap.LabelStat.Text})
                lap.ButtonNG.PerformClick()
            End Sub)
        Click("ToolStripMenuItemEdit_Click")
        Done(t)
        Assert.Equal(1L, Sql("select error_flg from session_d where session_id=1 and lap=3"))
        Assert.True(mForm.DataGridView3("LapTime", 3).Style.Font.Strikeout)
        ' With lap 3 marked NG, the best of the other laps, 30000 and 31000, is lap 1 at 30
        ' seconds.
        Assert.Equal("30", mForm.DataGridView2.Rows(0).Cells("BestLap").Value.ToString)
        Assert.Equal("1", mForm.DataGridView2.Rows(0).Cells("at").Value.ToString)
    End Sub

    <Fact>
    Public Sub LapEditRefusesRunningSessionAndLapZero()
        AddSession(1, 101, 1, 30000, 31000)
        SelectLap(2)
        ' The first edit meets the running session (run_flg 1) and gets MainString11. After
        ' run_flg is cleared, the edit of lap 0 gets MainString12.
        Dim t As Timer = Answer(Message(Practice2.My.Resources.MainString11, DialogResult.OK), Message(Practice2.My.Resources.MainString12, DialogResult.OK))
        Click("ToolStripMenuItemEdit_Click")
        Sql("update session_h set run_flg=0")
        SelectLap(0)
        Click("ToolStripMenuItemEdit_Click")
        Done(t)
        ' Neither refused edit may mark any lap NG.
        Assert.Equal(0L, Sql("select sum(error_flg) from session_d"))
    End Sub

    <Fact>
    Public Sub ExportListWritesOneLinePerDriverToDesktop()
        AddSession(1, 101, 0, 30000, 31000)
        Sql("insert into m_tp values(101, 'GT', 'Taro', 'T', 'Team A', 0, '')")
        Dim desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        ' The desktop folder may not exist on the test machine, so it is created before the export
        ' writes to it.
        IO.Directory.CreateDirectory(desktop)
        Run("UpdateView1")
        Dim t As Timer = Answer(Password("0000"), Message("Export Finish", DialogResult.OK))
        Click("LabelDriverCount_Click")
        Done(t)
        ' The file name holds < and >, so ValidFileName turns it into the same name the export
        ' used.
        Dim listFile As String = IO.Path.Combine(desktop, Practice2.FormMain.ValidFileName("list_< ALL >.txt"))
        ' One tab-separated line is written for the single registered driver, ending in vbCrLf.
        Assert.Equal("101" & vbTab & "Taro" & vbTab & "T" & vbTab & "Team A" & vbTab & "30.000" & vbTab & "353.666" & vbTab & "GT" & vbCrLf, IO.File.ReadAllText(listFile))
        IO.File.Delete(listFile)
    End Sub

    <Fact>
    Public Sub AboutShowsLicenseTextAndClosingAsksPasswordThenConfirmation()
        Dim t As Timer = Answer(
            Sub(f)
                Dim about As Practice2.DialogAbout = CType(f, Practice2.DialogAbout)
                Assert.Equal("No license", about.LabelLicense.Text)
                Assert.False(about.GroupBoxLicense.Visible)
                about.OK_Button.PerformClick()
            End Sub,
            Password("1234"), Message(Practice2.My.Resources.MainString1, DialogResult.OK),
            Password("0000"), Message(Practice2.My.Resources.MainString2, DialogResult.No))
        Click("ButtonAbout_Click")
        ' With this setting on, closing asks for the password before the confirmation.
        Practice2.My.Settings.shutdownPasswd = True
        For i = 1 To 2
            Dim closing As New FormClosingEventArgs(CloseReason.UserClosing, False)
            Run("FormMain_FormClosing", Nothing, closing)
            ' Both closings are cancelled: the first by the wrong password, the second by
            ' answering No.
            Assert.True(closing.Cancel)
        Next
        Done(t)
    End Sub

    <Fact>
    Public Sub LicenseModeRegisterSaysNoNetwork()
        ' The service URL points at loopback port 9, so the register request cannot get an answer.
        Practice2.My.Settings.serviceUrl = "http://127.0.0.1:9/"
        Dim about As New Practice2.DialogAbout
        Dim t As Timer = Answer(
            Sub(f)
                about.TextBoxPassCode.Text = "1234-5678"
                about.ButtonRegist.PerformClick()
                Assert.Equal("No network. Please connect this PC to the internet.", about.LabelRegistResult.Text)
                about.OK_Button.PerformClick()
            End Sub)
        ' LicenseMode shows the dialog modally, so the queued step runs on it while this call is
        ' blocked.
        about.LicenseMode()
        Done(t)
        ' The licence group is hidden once the dialog has been closed with OK.
        Assert.False(about.GroupBoxLicense.Visible)
    End Sub
End Class
