''' <summary>
''' Licence rules and the parts that use the web-service stand-in
''' (stubs/webservice/webservice_standin.py), started per test on a free 127.0.0.1 port.
''' </summary>
Public Class LicenseTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own temporary file, so CLicense starts on an empty database and
    ''' no test sees another's licence rows; Dispose deletes the file.
    ''' </summary>
    Private ReadOnly mDbPath As String = IO.Path.GetTempFileName()
    Private ReadOnly mCon As New System.Data.SQLite.SQLiteConnection("Data Source=" & mDbPath)
    Private ReadOnly mLicense As Practice2.CLicense
    ''' <summary>
    ''' serviceUrl is a process-wide setting that StartStandIn overwrites, so the value from before
    ''' the test is kept here and restored in Dispose.
    ''' </summary>
    Private ReadOnly mOldUrl As String = Practice2.My.Settings.serviceUrl
    Private mStandIn As Process
    ''' <summary>
    ''' The web-service script appends each request it receives to this file, and StandInLog reads
    ''' it back for the assertions.
    ''' </summary>
    Private ReadOnly mLogPath As String = IO.Path.GetTempFileName()

    Public Sub New()
        ' The connection must be open before CLicense is built, because CLicense receives it and
        ' shares it with SetLicenseColumn.
        mCon.Open()
        mLicense = New Practice2.CLicense(mCon, Practice2.CLicense.AppCodeType.Practice)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The script is stopped first so it no longer writes the log, and the connection is closed
        ' before its file is deleted.
        StopStandIn()
        Practice2.My.Settings.serviceUrl = mOldUrl
        mCon.Close()
        IO.File.Delete(mDbPath)
        IO.File.Delete(mLogPath)
    End Sub

    ''' <summary>Starts the stand-in with these advertising messages and points serviceUrl at it.</summary>
    Private Sub StartStandIn(ParamArray pMessages() As String)
        Dim script As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(LicenseTests).Assembly.Location), "..", "..", "stubs", "webservice", "webservice_standin.py")
        ' With --port 0 the script picks a free port itself, so tests never collide on a fixed
        ' port.
        Dim args As String = """" & script & """ --port 0 --log """ & mLogPath & """"
        For Each msg As String In pMessages
            args &= " --message """ & msg & """"
        Next
        ' Standard output is redirected, which needs UseShellExecute off, so the script's first
        ' line can be read here.
        mStandIn = Process.Start(New ProcessStartInfo("python3", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' ReadLine blocks until the script prints "listening on <url>", so the service is up
        ' before any test call; the remaining URL becomes serviceUrl.
        Practice2.My.Settings.serviceUrl = mStandIn.StandardOutput.ReadLine().Replace("listening on ", "")
    End Sub

    Private Sub StopStandIn()
        ' Only a running process is killed, so tests that stop the script mid-test can still pass
        ' through Dispose.
        If mStandIn IsNot Nothing AndAlso Not mStandIn.HasExited Then
            mStandIn.Kill()
            ' Waiting for exit ensures the port is closed before a test asserts "no network".
            mStandIn.WaitForExit()
        End If
    End Sub

    Private Function StandInLog() As String
        ' The whole log is read on each call, and tests check it with Contains, so the order of
        ' entries does not matter.
        Return IO.File.ReadAllText(mLogPath)
    End Function

    ''' <summary>Writes a value into CLicense's own table, as a stored licence would hold it.</summary>
    Private Sub SetLicenseColumn(pColumn As String, pValue As String)
        ' SetLastUse runs first so license_info holds a row for the UPDATE to change; with no
        ' WHERE clause, every row gets the value.
        mLicense.SetLastUse()
        ' The column name is concatenated into the SQL and only the value is a parameter, so
        ' callers pass fixed column names.
        Using cmd As New System.Data.SQLite.SQLiteCommand("UPDATE license_info SET " & pColumn & " = @value", mCon)
            cmd.Parameters.AddWithValue("@value", pValue)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    <Fact>
    Public Sub StartWithoutLicenseStopsAtExpireCheck()
        ' FormMain_Load's order: PC date, then expiry (message + licence dialog), then SID.
        Assert.True(mLicense.ChkPCDate())
        ' With an empty database, only the PC-date check passes.
        Assert.False(mLicense.ChkExpireDate())
        Assert.False(mLicense.ChkSID())
        Assert.Equal("No license", mLicense.LicenseText)
    End Sub

    <Fact>
    Public Sub PCClockBeforeLastUseIsRefused()
        mLicense.SetLastUse()
        Assert.True(mLicense.ChkPCDate())
        ' Setting last_use to a day ahead makes the current clock look earlier than the last use,
        ' which ChkPCDate refuses.
        SetLicenseColumn("last_use", Now.AddDays(1).ToString("yyyy-MM-dd HH:mm:ss"))
        Assert.False(mLicense.ChkPCDate())
    End Sub

    <Fact>
    Public Sub ExpiredLicenseIsRefused()
        SetLicenseColumn("expire_date", Today.AddDays(-1).ToString("yyyy-MM-dd"))
        Assert.False(mLicense.ChkExpireDate())
        ' Even a refused licence still reports its stored date, e.g. yesterday's "yyyy-MM-dd"
        ' after "Licensed until".
        Assert.Equal("Licensed until " & Today.AddDays(-1).ToString("yyyy-MM-dd"), mLicense.LicenseText)
    End Sub

    <Fact>
    Public Sub LicenseForAnotherPCIsRefused()
        ' This pc_id never matches this PC's PCId, so the SID check fails.
        SetLicenseColumn("pc_id", "OTHER-PC-001122334455")
        Assert.False(mLicense.ChkSID())
    End Sub

    <Fact>
    Public Sub RegistrationFromDialogIsRefusedThenNoNetwork()
        Dim dialog As New Practice2.DialogAbout
        StartStandIn()
        dialog.TextBoxPassCode.Text = "1234-5678"
        ' The click handler is invoked directly by reflection, so no window is shown.
        CallPrivate(dialog, "ButtonRegist_Click", Nothing, EventArgs.Empty)
        Assert.Equal("The pass code is wrong.", dialog.LabelRegistResult.Text)
        ' Each log entry is a request kind followed by tab-separated key=value fields.
        Assert.Contains("license" & vbTab & "app=Practice" & vbTab & "pass=1234-5678" & vbTab & "pc=" & mLicense.PCId, StandInLog())
        Assert.Contains("kind=Error" & vbTab & "message=License Regist Pass Code False 1234-5678", StandInLog())
        StopStandIn()
        ' The same pass code after the script is stopped gives the no-network text instead of the
        ' refusal.
        CallPrivate(dialog, "ButtonRegist_Click", Nothing, EventArgs.Empty)
        Assert.Equal("No network. Please connect this PC to the internet.", dialog.LabelRegistResult.Text)
        dialog.Dispose()
    End Sub

    <Fact>
    Public Sub StatusPostTurnsNetStatusGreenThenRed()
        Dim form As New Practice2.FormMain
        Dim logger As New Practice2.CLogger(mLicense, mCon, Practice2.CLogger.AppCodeType.Practice)
        StartStandIn()
        ' IsInternetConnected follows whether the service at serviceUrl answers: true here, false
        ' after StopStandIn.
        Assert.True(Practice2.CNetwork.IsInternetConnected())
        CallPrivate(form, "TimerPostStatus_Tick", Nothing, EventArgs.Empty)
        Assert.Equal(Drawing.Color.Green, form.TextBoxNetStatus.BackColor)
        logger.PostExceptionLog("UpdateView1", "bad value")
        Assert.Contains("status" & vbTab & "app=Practice" & vbTab & "pc=" & mLicense.PCId & vbTab & "kind=PG" & vbTab & "message=RUN", StandInLog())
        Assert.Contains("exception" & vbTab & "app=Practice" & vbTab & "pc=" & mLicense.PCId & vbTab & "kind=UpdateView1" & vbTab & "message=bad value", StandInLog())
        StopStandIn()
        Assert.False(Practice2.CNetwork.IsInternetConnected())
        CallPrivate(form, "TimerPostStatus_Tick", Nothing, EventArgs.Empty)
        Assert.Equal(Drawing.Color.Red, form.TextBoxNetStatus.BackColor)
        ' With the service gone, this call is only expected to return without throwing.
        logger.PostExceptionLog("UpdateView1", "bad value")
        form.Dispose()
    End Sub

    <Fact>
    Public Sub ADMessagesRotateInMarqueeThenEnd()
        Dim form As New Practice2.FormMain
        ' The "&" checks that the message text survives the command line and the service
        ' unchanged.
        StartStandIn("Lap timing & more", "Second message")
        form.TimerADMessage.Start()
        CallPrivate(form, "TimerADMessage_Tick", Nothing, EventArgs.Empty)
        Assert.Equal("Lap timing & more", form.TextBoxMarquee.Text)
        CallPrivate(form, "TimerADMessage_Tick", Nothing, EventArgs.Empty)
        Assert.Equal("Second message", form.TextBoxMarquee.Text)
        CallPrivate(form, "TimerADMessage_Tick", Nothing, EventArgs.Empty)
        ' A third tick after two messages finds no more text and stops the timer.
        Assert.False(form.TimerADMessage.Enabled)
        Assert.Contains("message" & vbTab & "app=Practice" & vbTab & "culture=" & Globalization.CultureInfo.CurrentCulture.Name, StandInLog())
        StopStandIn()
        ' Without the service, GetADMessage returns an empty string.
        Assert.Equal("", New Practice2.CAddMsg("en-US", Practice2.CAddMsg.AppCodeType.Practice).GetADMessage())
        form.Dispose()
    End Sub
End Class
