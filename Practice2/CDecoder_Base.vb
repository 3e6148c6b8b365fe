''' <summary>
''' The lap database of a transponder decoder: passings become sessions and laps in lap2.db,
''' noise samples become noise_data rows in noise.db. A decoder class (CDecoderICTag) reads the
''' device on its own thread and hands each record to AddPassing / AddNoise.
''' </summary>
Public Class CDecoder_Base

    Public Enum AppModeType
        amPractice
    End Enum

    Public Enum RaceModeType
        None
        Practice
        Endurance
        LAP
    End Enum

    Public Enum RaceStatusType
        rsStandby
        rsStart
        rsStop
        rsFinish
    End Enum

    Public Enum StartModeType
        smStagger
        smFlag
    End Enum

    ''' <summary>
    ''' A Queue whose Count, Enqueue and Dequeue are locked: the decoder thread fills it while
    ''' FormMain drains it on the UI thread.
    ''' </summary>
    Public Class CSyncQueue(Of T)
        Inherits Queue(Of T)

        Public Shadows ReadOnly Property Count As Integer
            Get
                SyncLock Me
                    Return MyBase.Count
                End SyncLock
            End Get
        End Property

        Public Shadows Sub Enqueue(ByVal pItem As T)
            SyncLock Me
                MyBase.Enqueue(pItem)
            End SyncLock
        End Sub

        Public Shadows Function Dequeue() As T
            SyncLock Me
                Return MyBase.Dequeue()
            End SyncLock
        End Function
    End Class

    ''' <summary>
    ''' The connections of the forms (UI thread). They exist from the start, because FormMain,
    ''' CLicense and CLogger take them before DBOpen opens them.
    ''' </summary>
    Public DBConnectionLap As New SQLite.SQLiteConnection
    Public DBConnectionNoise As New SQLite.SQLiteConnection

    ''' <summary>
    ''' The decoder's own connections to the same files, used under mLock, so that the decoder
    ''' thread never shares a connection with the UI thread.
    ''' </summary>
    Private mConLap As New SQLite.SQLiteConnection
    Private mConNoise As New SQLite.SQLiteConnection
    Private mLock As New Object

    Public DirtyFlg As Boolean
    Public PassListQ As New CSyncQueue(Of PassingDataForDisplay)
    Public MarqueeQ As New CSyncQueue(Of MarqueeData)
    Public NoiseStatStr As String = ""

    Public RaceMode As RaceModeType = RaceModeType.None
    Public RaceStatus As RaceStatusType = RaceStatusType.rsStandby
    Public StartMode As StartModeType = StartModeType.smStagger
    Public RaceTime As Integer
    Public RaceLaps As Integer
    Public NowLaps As Integer
    Public StartTime As DateTime

    ' Noise samples of the current interval, which starts at mNoiseStart (decoder time, ms).
    Private mNoiseStart As Long
    Private mNoiseMax As Integer
    Private mNoiseMin As Integer
    Private mNoiseSum As Long
    Private mNoiseCnt As Integer

    ''' <summary>
    ''' Practice is the only mode of this program.
    ''' </summary>
    Public Sub New(ByVal pAppMode As AppModeType)
    End Sub

    Private Shared Function DBPath(ByVal pFileName As String) As String
        Return My.Application.Info.DirectoryPath + "\" + pFileName
    End Function

    ''' <summary>
    ''' The connection string of TimingBoardHD's OpenDB, which reads the same lap2.db.
    ''' </summary>
    Private Shared Sub OpenDB(ByVal pCon As SQLite.SQLiteConnection, ByVal pFileName As String)
        pCon.ConnectionString = "Version=3;Data Source=" + DBPath(pFileName) + ";New=False;Compress=True;Pooling=True;Password=<password>"
        pCon.Open()
    End Sub

    ''' <summary>
    ''' pParams are name/value pairs: "@name", value, "@name2", value2 ...
    ''' </summary>
    Private Shared Function NewCommand(ByVal pCon As SQLite.SQLiteConnection, ByVal pSql As String, ByVal pParams() As Object) As SQLite.SQLiteCommand
        NewCommand = New SQLite.SQLiteCommand(pSql, pCon)
        For i = 0 To pParams.Length - 1 Step 2
            NewCommand.Parameters.AddWithValue(CStr(pParams(i)), pParams(i + 1))
        Next
    End Function

    Private Shared Function ExecSql(ByVal pCon As SQLite.SQLiteConnection, ByVal pSql As String, ByVal ParamArray pParams() As Object) As Integer
        Using cmd As SQLite.SQLiteCommand = NewCommand(pCon, pSql, pParams)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Private Shared Function GetTable(ByVal pCon As SQLite.SQLiteConnection, ByVal pSql As String, ByVal ParamArray pParams() As Object) As DataTable
        GetTable = New DataTable
        Using da As New SQLite.SQLiteDataAdapter(NewCommand(pCon, pSql, pParams))
            da.Fill(GetTable)
        End Using
    End Function

    Private Shared Function Sec(ByVal pMs As Object) As String
        Return (CLng(pMs) / 1000).ToString("0.000")
    End Function

    ''' <summary>
    ''' The tables are made before the decoder's own connections open: SQLCipher gives a new,
    ''' empty file the key salt of the connection that first uses it, so a second connection must
    ''' find the file already written.
    ''' </summary>
    Public Sub DBOpen()
        OpenDB(DBConnectionLap, "lap2.db")
        ExecSql(DBConnectionLap, "create table if not exists session_h(session_id integer primary key autoincrement, tp_no integer, session_start_time text, laps integer, session_time integer, best_lap integer, best_lap_at integer, cont_best_lap integer, ave_lap integer, run_flg integer);" &
                "create table if not exists session_d(session_id integer, lap integer, pass_time integer, session_time integer, lap_time integer, hit integer, strength integer, error_flg integer, rec_time text);" &
                "create index if not exists session_d_id on session_d(session_id);" &
                "create table if not exists m_tp(tp_no integer primary key, class text, driver_name text, driver_name_sub text, team text, data_hide integer, mail_address text)")
        OpenDB(mConLap, "lap2.db")

        OpenDB(DBConnectionNoise, "noise.db")
        ExecSql(DBConnectionNoise, "create table if not exists noise_data(log_time text, max integer, min integer, ave integer, cnt integer)")
        OpenDB(mConNoise, "noise.db")
    End Sub

    Public Sub DBClose()
        SyncLock mLock
            DBConnectionLap.Close()
            mConLap.Close()
            DBConnectionNoise.Close()
            mConNoise.Close()
        End SyncLock
    End Sub

    ''' <summary>
    ''' Removes the sessions (and their laps) that started more than pMonth months ago.
    ''' </summary>
    Public Sub DeleteLapDataEarlier(ByVal pMonth As Integer)
        SyncLock mLock
            ExecSql(mConLap, "delete from session_d where session_id in (select session_id from session_h where session_start_time < datetime('now', 'localtime', @months));" &
                    "delete from session_h where session_start_time < datetime('now', 'localtime', @months)", "@months", "-" & pMonth & " months")
        End SyncLock
    End Sub

    Public Sub DBBackupLapData()
        BackupDB("lap2.db")
    End Sub

    Public Sub DBBackupNoiseData()
        BackupDB("noise.db")
    End Sub

    ''' <summary>
    ''' A copy beside the exe named with the time, such as lap2_20240101_093000.db. mLock keeps the
    ''' decoder from writing during the copy.
    ''' </summary>
    Private Sub BackupDB(ByVal pFileName As String)
        SyncLock mLock
            IO.File.Copy(DBPath(pFileName), DBPath(IO.Path.GetFileNameWithoutExtension(pFileName) + "_" + DateTime.Now.ToString("yyyyMMdd_HHmmss") + ".db"))
        End SyncLock
    End Sub

    Public Sub DBDeleteAllLapData()
        SyncLock mLock
            ExecSql(mConLap, "delete from session_d; delete from session_h")
        End SyncLock
        DirtyFlg = True
    End Sub

    Public Sub DBDeleteAllNoiseData()
        SyncLock mLock
            ExecSql(mConNoise, "delete from noise_data")
        End SyncLock
    End Sub

    ''' <summary>
    ''' Practice needs no race data (Nothing): the main clock shows the time of day from now on.
    ''' </summary>
    Public Sub RaceStart(ByVal pRaceData As Object)
        RaceMode = RaceModeType.Practice
        RaceStatus = RaceStatusType.rsStart
        StartTime = DateTime.Now
    End Sub

    ''' <summary>
    ''' Closes the running sessions whose transponder has not passed for sessionTimeout seconds
    ''' of decoder time. The decoder sends noise samples all the time, so sessions close also
    ''' when no one passes; a decoder clock that was reset also closes them.
    ''' </summary>
    Protected Sub ChkTimeOut(ByVal pDecoderTime As Long)
        SyncLock mLock
            If ExecSql(mConLap, "update session_h set run_flg=0 where run_flg=1 and abs(@time - (select max(pass_time) from session_d where session_d.session_id=session_h.session_id)) > @timeout", "@time", pDecoderTime, "@timeout", My.Settings.sessionTimeout * 1000L) > 0 Then
                DirtyFlg = True
            End If
        End SyncLock
    End Sub

    Public Sub ChkTimeOutForce()
        SyncLock mLock
            ExecSql(mConLap, "update session_h set run_flg=0 where run_flg=1")
        End SyncLock
        DirtyFlg = True
    End Sub

    ''' <summary>
    ''' Writes a passing (decoder time in ms) as the next lap of the transponder's running
    ''' session, or as lap 0 of a new session when none runs.
    ''' </summary>
    Protected Sub AddPassing(ByVal pTPNo As Long, ByVal pPassTime As Long, ByVal pHit As Integer, ByVal pStrength As Integer)
        Dim recTime As String = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
        Dim sessionId As Long
        Dim lap As Long = 0
        Dim lapTime As Long = 0
        Dim sessionTime As Long = 0
        Dim dtLast As DataTable
        Dim dtShow As DataTable

        SyncLock mLock
            Using tr As SQLite.SQLiteTransaction = mConLap.BeginTransaction()
                dtLast = GetTable(mConLap, "select d.session_id, d.lap, d.pass_time, d.session_time from session_h h, session_d d where h.session_id=d.session_id and h.tp_no=@tpno and h.run_flg=1 order by d.lap desc limit 1", "@tpno", pTPNo)

                If dtLast.Rows.Count = 0 Then
                    ExecSql(mConLap, "insert into session_h(tp_no, session_start_time, run_flg) values(@tpno, @rectime, 1)", "@tpno", pTPNo, "@rectime", recTime)
                    sessionId = mConLap.LastInsertRowId
                Else
                    With dtLast.Rows(0)
                        sessionId = CLng(.Item("session_id"))
                        lap = CLng(.Item("lap")) + 1
                        lapTime = pPassTime - CLng(.Item("pass_time"))
                        sessionTime = CLng(.Item("session_time")) + lapTime
                    End With
                End If

                ExecSql(mConLap, "insert into session_d(session_id, lap, pass_time, session_time, lap_time, hit, strength, error_flg, rec_time) values(@sessionid, @lap, @passtime, @sessiontime, @laptime, @hit, @strength, 0, @rectime)",
                        "@sessionid", sessionId, "@lap", lap, "@passtime", pPassTime, "@sessiontime", sessionTime, "@laptime", lapTime, "@hit", pHit, "@strength", pStrength, "@rectime", recTime)
                UpdateSessionH(mConLap, sessionId)

                dtShow = GetTable(mConLap, "select h.best_lap_at, m.class, m.driver_name from session_h h left join m_tp m on h.tp_no=m.tp_no where h.session_id=@sessionid", "@sessionid", sessionId)
                tr.Commit()
            End Using
        End SyncLock

        With dtShow.Rows(0)
            Dim driverName As String = .Item("driver_name").ToString
            ' A transponder without a registered name shows its number.
            If driverName = "" Then
                driverName = pTPNo.ToString
            End If

            PassListQ.Enqueue(New PassingDataForDisplay(.Item("class").ToString, driverName, lapTime / 1000))

            ' A lap faster than every earlier lap of the session.
            If lap > 1 AndAlso CLng(.Item("best_lap_at")) = lap Then
                MarqueeQ.Enqueue(New MarqueeData(driverName + " Best Lap " + Sec(lapTime), Color.Yellow))
            End If
        End With

        DirtyFlg = True
    End Sub

    ''' <summary>
    ''' Recomputes a session's figures from its laps (ms): laps, session time, best lap and its lap
    ''' number over the OK laps, average (session time / laps) and the best average of three
    ''' consecutive laps, computed as FormMain.UpdateView3 computes Cont3: the windows are padded
    ''' with 999999 (999.999 s, also "no value") and an NG lap counts 999999 more.
    ''' </summary>
    Public Shared Sub UpdateSessionH(ByVal pCon As SQLite.SQLiteConnection, ByVal pSessionId As Long)
        Dim laps As Long = 0
        Dim sessionTime As Long = 0
        Dim bestLap As Long = 999999
        Dim bestLapAt As Long = 0
        Dim contBest As Double = 999999
        Dim lap1 As Double = 999999
        Dim lap2 As Double = 999999
        Dim lap3 As Double = 999999

        For Each row As DataRow In GetTable(pCon, "select lap, session_time, lap_time, error_flg from session_d where session_id=@sessionid order by lap", "@sessionid", pSessionId).Rows
            laps = CLng(row("lap"))
            sessionTime = CLng(row("session_time"))
            If laps > 0 Then
                Dim lapTime As Long = CLng(row("lap_time"))
                Dim lapOK As Boolean = (CLng(row("error_flg")) = 0)

                If lapOK AndAlso lapTime < bestLap Then
                    bestLap = lapTime
                    bestLapAt = laps
                End If

                lap3 = lap2
                lap2 = lap1
                lap1 = lapTime + If(lapOK, 0, 999999)
                contBest = Math.Min(contBest, (lap1 + lap2 + lap3) / 3)
            End If
        Next

        ExecSql(pCon, "update session_h set laps=@laps, session_time=@sessiontime, best_lap=@bestlap, best_lap_at=@bestlapat, cont_best_lap=@contbest, ave_lap=@avelap where session_id=@sessionid",
                "@laps", laps, "@sessiontime", sessionTime, "@bestlap", bestLap, "@bestlapat", bestLapAt, "@contbest", CLng(contBest), "@avelap", If(laps = 0, 999999, sessionTime \ laps), "@sessionid", pSessionId)
    End Sub

    ''' <summary>
    ''' Sums the noise samples up per noiseInterval seconds of decoder time into noise_data.
    ''' </summary>
    Protected Sub AddNoise(ByVal pDecoderTime As Long, ByVal pLevel As Integer)
        SyncLock mLock
            If mNoiseCnt > 0 AndAlso Math.Abs(pDecoderTime - mNoiseStart) >= My.Settings.noiseInterval * 1000L Then
                ExecSql(mConNoise, "insert into noise_data(log_time, max, min, ave, cnt) values(@logtime, @max, @min, @ave, @cnt)",
                        "@logtime", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"), "@max", mNoiseMax, "@min", mNoiseMin, "@ave", mNoiseSum \ mNoiseCnt, "@cnt", mNoiseCnt)
                mNoiseCnt = 0
            End If

            If mNoiseCnt = 0 Then
                mNoiseStart = pDecoderTime
                mNoiseMax = pLevel
                mNoiseMin = pLevel
                mNoiseSum = 0
            End If
            mNoiseMax = Math.Max(mNoiseMax, pLevel)
            mNoiseMin = Math.Min(mNoiseMin, pLevel)
            mNoiseSum += pLevel
            mNoiseCnt += 1
        End SyncLock

        NoiseStatStr = "Noise " & pLevel
    End Sub

    ''' <summary>
    ''' Mails the session's laps to the mail address kept with its transponder (m_tp), through
    ''' the mail server of the settings. False when there is no address or the mail fails.
    ''' </summary>
    Public Function LapMailNow(ByVal pSessionId As Integer) As Boolean
        Dim dtHead As DataTable
        Dim strBody As String

        Try
            dtHead = GetTable(DBConnectionLap, "select m.mail_address, m.driver_name, h.tp_no, h.session_start_time, h.laps, h.best_lap, h.best_lap_at, h.ave_lap from session_h h left join m_tp m on h.tp_no=m.tp_no where h.session_id=@sessionid", "@sessionid", pSessionId)
            If dtHead.Rows.Count = 0 OrElse dtHead.Rows(0)("mail_address").ToString = "" Then
                Return False
            End If

            With dtHead.Rows(0)
                strBody = "TP " & .Item("tp_no").ToString & "  " & .Item("driver_name").ToString & vbCrLf &
                    "Start " & .Item("session_start_time").ToString & "  Laps " & .Item("laps").ToString & vbCrLf &
                    "Best " & Sec(.Item("best_lap")) & " (Lap " & .Item("best_lap_at").ToString & ")  Ave " & Sec(.Item("ave_lap")) & vbCrLf & vbCrLf
            End With

            For Each row As DataRow In GetTable(DBConnectionLap, "select lap, lap_time, error_flg from session_d where session_id=@sessionid and lap>0 order by lap", "@sessionid", pSessionId).Rows
                strBody = strBody & row("lap").ToString & vbTab & Sec(row("lap_time")) & If(CLng(row("error_flg")) = 0, "", vbTab & "NG") & vbCrLf
            Next

            Using smtp As New Net.Mail.SmtpClient(My.Settings.smtpServer, My.Settings.smtpPort)
                smtp.Send(My.Settings.mailFrom, dtHead.Rows(0)("mail_address").ToString, My.Settings.trackName & " Lap Data " & dtHead.Rows(0)("session_start_time").ToString, strBody)
            End Using
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
