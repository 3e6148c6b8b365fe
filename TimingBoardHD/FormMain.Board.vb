' Reads aggregated practice-session results from a SQLite file beside the executable into
' form-level DataTables and paints them onto a fixed grid of 20 label rows. OpenDB must succeed
' first, because GetResult, GetClass and GetClassAll all query the shared Connection and refill
' ResultTable, ClassTable and ClassAllTable. UpdateBoard then pages through ResultTable, showing
' DispRowCount rows starting at CurDispRow and advancing that cursor each call. It calls
' WriteBoard to fill one label row and ClearBoard to blank rows. The TimerUpdate tick drives
' repeated refreshes through TimerUpdateDo.
Imports System.Data.SQLite

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the shared Connection on lap2.db in the application's own directory; every query
    ''' method in this class depends on this having run.
    ''' </summary>
    Public Sub OpenDB()
        Dim strFPath As String = My.Application.Info.DirectoryPath + "\" + "lap2.db"
        If System.IO.File.Exists(strFPath) Then
            ' Pooling=True lets later opens of the same connection string reuse a pooled physical
            ' connection.
            Connection.ConnectionString = "Version=3;Data Source=" + strFPath + ";New=False;Compress=True;Pooling=True;Password=<password>"
            Connection.Open()
        Else
            ' When the database file is missing, the user is told where the program must be
            ' started from, and no connection is opened.
            MsgBox("sytenix's Practiceと同じフォルダで起動してください")
            ' Application.Exit asks the message loops to close but returns, so execution continues
            ' in the caller with Connection still closed.
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Pairs with OpenDB; after this, the Get* methods cannot query until OpenDB runs again.
    ''' </summary>
    Public Sub CloseDB()
        Connection.Close()
    End Sub

    ''' <summary>
    ''' Builds one aggregated row per tp_no into ResultTable, restricted to one class when
    ''' pClassName is non-empty, and ordered by the column that SortOrder selects.
    ''' </summary>
    Private Sub GetResult(ByVal pClassName As String)
        Dim strDataCondition As String
        ' The filter compares session_start_time as text against midnight of the current day, so
        ' it relies on times being stored in the same year-month-day text form.
        If TodayDataOnly Then
            strDataCondition = "and session_h.session_start_time > '" & Now.ToString("yyyy-MM-dd") & " 00:00:00'"
        Else
            strDataCondition = ""
        End If
        Dim strOrder As String = ""
        ' The query always ends in "order by " plus strOrder, so SortOrder needs to be one of
        ' these four keys for the statement to be complete.
        Select Case SortOrder
            Case "best_lap"
                strOrder = "BestLap"
            Case "ave_lap"
                strOrder = "AveLap"
            Case "cont3"
                strOrder = "ContBest"
            Case "speed"
                ' Speed ranking reuses BestLap ascending, because the shortest best lap gives the
                ' highest computed speed.
                strOrder = "BestLap"
        End Select
        'データ
        Dim strSpeedCalc As String = ""
        ' Speed is only added as a column when SpeedUnit is 0 or 1, and WriteBoard reads it when
        ' AddInfo is 2.
        Select Case My.Settings.SpeedUnit
            Case 0
                ' Worked example: TrackLength 1000 and a minimum best_lap of 50000 give
                ' 1000/(50000/1000)*3600/1000 = 1000/50*3600/1000 = 72; the cast to real avoids
                ' integer division.
                strSpeedCalc = My.Settings.TrackLength.ToString() + "/(cast(min(session_h.best_lap) as real)/1000)*3600/1000 Speed, "
            Case 1
                ' Same as unit 0 without the final /1000, so the example above yields 72000.
                strSpeedCalc = My.Settings.TrackLength.ToString() + "/(cast(min(session_h.best_lap) as real)/1000)*3600 Speed, "
        End Select
        ' Lap columns are integers divided by 1000 after a cast to real, so 50123 becomes 50.123.
        ' AveLap is the smallest per-session average, not an overall average. R is 'R' only when
        ' exactly one session of that tp_no has run_flg 1. The left join keeps sessions without an
        ' m_tp row, and for those the m_tp columns come back null.
        Dim strData As String = "select session_h.tp_no TPNum, m_tp.class Class, m_tp.driver_name Driver, m_tp.team Team, " &
        "count(session_h.session_id) Run, sum(session_h.laps) Laps, cast(min(session_h.best_lap) as real)/1000 BestLap, cast(min(session_h.ave_lap) as real)/1000 AveLap, cast(min(session_h.cont_best_lap) as real)/1000 ContBest, " &
        strSpeedCalc &
        "case when sum(run_flg)=1 then 'R' else '' end R, m_tp.data_hide hide " &
        "from session_h left join m_tp on session_h.tp_no=m_tp.tp_no "
        ' "where 1=1" lets the optional date condition, which starts with "and", attach in both
        ' branches.
        If pClassName = "" Then
            strData += "where 1=1 " + strDataCondition + " group by session_h.tp_no order by " + strOrder
        Else
            strData += "where m_tp.class = @class " + strDataCondition + " group by session_h.tp_no order by " + strOrder
        End If
        ' The adapter uses the already-open Connection and does not open or close it.
        Dim da As New SQLiteDataAdapter(strData, Connection)
        If pClassName <> "" Then
            ' The class name is bound as a parameter rather than concatenated, so quotes in a
            ' class name do not alter the statement.
            da.SelectCommand.Parameters.AddWithValue("@class", pClassName)
        End If
        ' Fill appends to the existing rows, so clearing first keeps the previous result from
        ' being duplicated.
        ResultTable.Rows.Clear()
        da.Fill(ResultTable)
        da.Dispose()
    End Sub

    ''' <summary>
    ''' Lists classes that have sessions with run_flg '1', most sessions first. The comma join drops
    ''' sessions whose tp_no has no m_tp row.
    ''' </summary>
    Private Sub GetClass()
        Dim strWhere As String
        If TodayDataOnly Then
            strWhere = "and h.session_start_time > '" & Now.ToString("yyyy-MM-dd") & " 00:00:00'"
        Else
            strWhere = ""
        End If
        ' The outer select exists only to sort the grouped result by the cnt alias in descending
        ' order.
        Dim strData As String = "select * from (select m.class class, count(*) cnt from m_tp m, session_h h where m.tp_no=h.tp_no and h.run_flg='1' " & strWhere & " group by m.class) order by cnt desc"
        Dim da As New SQLiteDataAdapter(strData, Connection)
        ClassTable.Rows.Clear()
        da.Fill(ClassTable)
        da.Dispose()
    End Sub

    ''' <summary>
    ''' Like GetClass but counts every session regardless of run_flg and sorts alphabetically by
    ''' class, filling ClassAllTable instead.
    ''' </summary>
    Private Sub GetClassAll()
        Dim strWhere As String
        If TodayDataOnly Then
            strWhere = "and h.session_start_time > '" & Now.ToString("yyyy-MM-dd") & " 00:00:00'"
        Else
            strWhere = ""
        End If
        Dim strData As String = "select * from (select m.class class, count(*) cnt from m_tp m, session_h h where m.tp_no=h.tp_no " & strWhere & " group by m.class) order by class"
        Dim da As New SQLiteDataAdapter(strData, Connection)
        ClassAllTable.Rows.Clear()
        da.Fill(ClassAllTable)
        da.Dispose()
    End Sub

    ''' <summary>
    ''' Shows one page of ResultTable. Example with 25 rows and DispRowCount 10: calls show rows
    ''' 0-9, then 10-19, then 20-24 (the loop exits at i=5), after which CurDispRow is 30 &gt; 24
    ''' and wraps to 0.
    ''' </summary>
    Private Sub UpdateBoard()
        Try
            Dim table As DataTable = ResultTable
            '最後に登録された行の次の行から表示行数分を表示
            ClearAllRow()
            ' Every row is blanked first, so on a short last page the unused label rows stay
            ' empty.
            For i As Integer = 0 To DispRowCount - 1
                '表示領域に挿入
                If i + CurDispRow > table.Rows.Count - 1 Then
                    Exit For
                End If
                ' An empty or null Driver is replaced by TPNum inside ResultTable itself, so the
                ' substitution persists until GetResult refills the table.
                If table.Rows(i + CurDispRow)("Driver").ToString = "" Then
                    table.Rows(i + CurDispRow)("Driver") = table.Rows(i + CurDispRow)("TPNum")
                End If
                ' The display slot is i, while the data index is CurDispRow + i, which WriteBoard
                ' turns into the absolute P position.
                WriteBoard(i, CurDispRow + i, table)
            Next
            '行位置を更新
            CurDispRow += DispRowCount
            ' Wraps to the first page once the cursor passes the last row; with an empty table it
            ' stays at 0.
            If CurDispRow > table.Rows.Count - 1 Then
                CurDispRow = 0
            End If
            ' The interval is only raised when the results span more than one page; otherwise it
            ' keeps whatever value it had.
            If table.Rows.Count > DispRowCount Then
                Me.TimerUpdate.Interval = 10000
            End If
        Catch ex As Exception
            ' Any failure, such as a missing column read by WriteBoard, leaves a partly drawn
            ' board, marks the title "error", and skips the cursor update.
            Me.GroupBoxTitle.Text = "error"
        End Try
    End Sub

    ''' <summary>
    ''' Looks for a PNG with the same base name as fileName; the last four characters are dropped,
    ''' so "board.xml" becomes "board.png". fileName needs at least four characters for the
    ''' Substring call.
    ''' </summary>
    Private Sub LoadPict()
        Dim pictName As String = fileName.Substring(0, fileName.Length - 4) & ".png"
        If System.IO.File.Exists(pictName) Then
            With Me.PictureBoxBar
                .Load(pictName)
                .Visible = True
                .SizeMode = PictureBoxSizeMode.Zoom
            End With
        Else
            ' Hiding the bar and setting its height to 0 collapses it when no image exists.
            Me.PictureBoxBar.Visible = False
            Me.PictureBoxBar.Height = 0
        End If
    End Sub

    ''' <summary>
    ''' Fills label row pDispPos (0-19) from ptable row pDataPos; any other pDispPos matches no case
    ''' and writes nothing.
    ''' </summary>
    Private Sub WriteBoard(ByVal pDispPos As Integer, ByVal pDataPos As Integer, ByVal ptable As DataTable)
        Dim strAddInfo As String = ""
        ' AddInfo must be 0, 1 or 2 for row(strAddInfo) to name an existing column; 2 also needs
        ' SpeedUnit 0 or 1 so that Speed exists.
        Select Case My.Settings.AddInfo
            Case 0
                strAddInfo = "AveLap"
            Case 1
                strAddInfo = "ContBest"
            Case 2
                strAddInfo = "Speed"
        End Select
        ' Reads a row by index, so pDataPos must be below ptable.Rows.Count, as UpdateBoard's
        ' bounds check ensures.
        Dim row As DataRow = ptable.Rows(pDataPos)
        Select Case pDispPos
            Case 0
                ' The position is the rank in the whole sorted table, so data row 12 shows "P13"
                ' even when it appears in the third display slot.
                Me.LabelPos1.Text = "P" & (pDataPos + 1).ToString
                Me.LabelName1.Text = row("Driver").ToString
                Me.LabelTeam1.Text = row("Team").ToString
                Me.LabelClass1.Text = row("Class").ToString
                Me.LabelLap1.Text = row("Laps").ToString & "L"
                ' The label named LastLapTime receives BestLap, and the BestLap label receives the
                ' AddInfo column; "0.000" rounds to three decimals, so 50.1236 shows as 50.124.
                Me.LabelLastLapTime1.Text = String.Format("{0:0.000}", row("BestLap"))
                Me.LabelBestLap1.Text = String.Format("{0:0.000}", row(strAddInfo))
            Case 1
                Me.LabelPos2.Text = "P" & (pDataPos + 1).ToString
                Me.LabelName2.Text = row("Driver").ToString
                Me.LabelTeam2.Text = row("Team").ToString
                Me.LabelClass2.Text = row("Class").ToString
                Me.LabelLap2.Text = row("Laps").ToString & "L"
                Me.LabelLastLapTime2.Text = String.Format("{0:0.000}", row("BestLap"))
                Me.LabelBestLap2.Text = String.Format("{0:0.000}", row(strAddInfo))
            Case 2
                Me.LabelPos3.Text = "P" & (pDataPos + 1).ToString
                Me.LabelName3.Text = row("Driver").ToString
                Me.LabelTeam3.Text = row("Team").ToString
                Me.LabelClass3.Text = row("Class").ToString
                Me.LabelLap3.Text = row("Laps").ToString & "L"
                Me.LabelLastLapTime3.Text = String.Format("{0:0.000}", row("BestLap"))
                Me.LabelBestLap3.Text = String.Format("{0:0.000}", row(strAddInfo))
            Case 3
                Me.LabelPos4.Text = "P" & (pDataPos + 1).ToString
                Me.LabelName4.Text = row("Driver").ToString
                Me.LabelTeam4.Text = row("Team").ToString
                Me.LabelClass4.Text = row("Class").ToString
                Me.LabelLap4.Text = row("Laps").ToString & "L"
                Me.LabelLastLapTime4.Text = String.Format("{0:0.000}", row("BestLap"))
                Me.LabelBestLap4.Text = String.Format("{0:0.000}", row(strAddInfo))
            Case 4
                Me.LabelPos5.Text = "P" & (pDataPos + 1).ToString
                Me.LabelName5.Text = row("Driver").ToString
                Me.LabelTeam5.Text = row("Team").ToString
                Me.LabelClass5.Text = row("Class").ToString
                Me.LabelLap5.Text = row("Laps").ToString & "L"
                Me.LabelLastLapTime5.Text = String.Format("{0:0.000}", row("BestLap"))
                Me.LabelBestLap5.Text = String.Format("{0:0.000}", row(strAddInfo))
            Case 5
                Me.LabelPos6.Text = "P" & (pDataPos + 1).ToString
                Me.LabelName6.Text = row("Driver").ToString
                Me.LabelTeam6.Text = row("Team").ToString
                Me.LabelClass6.Text = row("Class").ToString
                Me.LabelLap6.Text = row("Laps").ToString & "L"
                Me.LabelLastLapTime6.Text = String.Format("{0:0.000}", row("BestLap"))
                Me.LabelBestLap6.Text = String.Format("{0:0.000}", row(strAddInfo))
            Case 6
                Me.LabelPos7.Text = "P" & (pDataPos + 1).ToString
                Me.LabelName7.Text = row("Driver").ToString
                Me.LabelTeam7.Text = row("Team").ToString
                Me.LabelClass7.Text = row("Class").ToString
                Me.LabelLap7.Text = row("Laps").ToString & "L"
                Me.LabelLastLapTime7.Text = String.Format("{0:0.000}", row("BestLap"))
                Me.LabelBestLap7.Text = String.Format("{0:0.000}", row(strAddInfo))
            Case 7
                Me.LabelPos8.Text = "P" & (pDataPos + 1).ToString
                Me.LabelName8.Text = row("Driver").ToString
                Me.LabelTeam8.Text = row("Team").ToString
                Me.LabelClass8.Text = row("Class").ToString
                Me.LabelLap8.Text = row("Laps").ToString & "L"
                Me.LabelLastLapTime8.Text = String.Format("{0:0.000}", row("BestLap"))
                Me.LabelBestLap8.Text = String.Format("{0:0.000}", row(strAddInfo))
            Case 8
                Me.LabelPos9.Text = "P" & (pDataPos + 1).ToString
                Me.LabelName9.Text = row("Driver").ToString
                Me.LabelTeam9.Text = row("Team").ToString
                Me.LabelClass9.Text = row("Class").ToString
                Me.LabelLap9.Text = row("Laps").ToString & "L"
                Me.LabelLastLapTime9.Text = String.Format("{0:0.000}", row("BestLap"))
                Me.LabelBestLap9.Text = String.Format("{0:0.000}", row(strAddInfo))
            Case 9
                Me.LabelPos10.Text = "P" & (pDataPos + 1).ToString
                Me.LabelName10.Text = row("Driver").ToString
                Me.LabelTeam10.Text = row("Team").ToString
                Me.LabelClass10.Text = row("Class").ToString
                Me.LabelLap10.Text = row("Laps").ToString & "L"
                Me.LabelLastLapTime10.Text = String.Format("{0:0.000}", row("BestLap"))
                Me.LabelBestLap10.Text = String.Format("{0:0.000}", row(strAddInfo))
            Case 10
                Me.LabelPos11.Text = "P" & (pDataPos + 1).ToString
                Me.LabelName11.Text = row("Driver").ToString
                Me.LabelTeam11.Text = row("Team").ToString
                Me.LabelClass11.Text = row("Class").ToString
                Me.LabelLap11.Text = row("Laps").ToString & "L"
                Me.LabelLastLapTime11.Text = String.Format("{0:0.000}", row("BestLap"))
                Me.LabelBestLap11.Text = String.Format("{0:0.000}", row(strAddInfo))
            Case 11
                Me.LabelPos12.Text = "P" & (pDataPos + 1).ToString
                Me.LabelName12.Text = row("Driver").ToString
                Me.LabelTeam12.Text = row("Team").ToString
                Me.LabelClass12.Text = row("Class").ToString
                Me.LabelLap12.Text = row("Laps").ToString & "L"
                Me.LabelLastLapTime12.Text = String.Format("{0:0.000}", row("BestLap"))
                Me.LabelBestLap12.Text = String.Format("{0:0.000}", row(strAddInfo))
            Case 12
                Me.LabelPos13.Text = "P" & (pDataPos + 1).ToString
                Me.LabelName13.Text = row("Driver").ToString
                Me.LabelTeam13.Text = row("Team").ToString
                Me.LabelClass13.Text = row("Class").ToString
                Me.LabelLap13.Text = row("Laps").ToString & "L"
                Me.LabelLastLapTime13.Text = String.Format("{0:0.000}", row("BestLap"))
                Me.LabelBestLap13.Text = String.Format("{0:0.000}", row(strAddInfo))
            Case 13
                Me.LabelPos14.Text = "P" & (pDataPos + 1).ToString
                Me.LabelName14.Text = row("Driver").ToString
                Me.LabelTeam14.Text = row("Team").ToString
                Me.LabelClass14.Text = row("Class").ToString
                Me.LabelLap14.Text = row("Laps").ToString & "L"
                Me.LabelLastLapTime14.Text = String.Format("{0:0.000}", row("BestLap"))
                Me.LabelBestLap14.Text = String.Format("{0:0.000}", row(strAddInfo))
            Case 14
                Me.LabelPos15.Text = "P" & (pDataPos + 1).ToString
                Me.LabelName15.Text = row("Driver").ToString
                Me.LabelTeam15.Text = row("Team").ToString
                Me.LabelClass15.Text = row("Class").ToString
                Me.LabelLap15.Text = row("Laps").ToString & "L"
                Me.LabelLastLapTime15.Text = String.Format("{0:0.000}", row("BestLap"))
                Me.LabelBestLap15.Text = String.Format("{0:0.000}", row(strAddInfo))
            Case 15
                Me.LabelPos16.Text = "P" & (pDataPos + 1).ToString
                Me.LabelName16.Text = row("Driver").ToString
                Me.LabelTeam16.Text = row("Team").ToString
                Me.LabelClass16.Text = row("Class").ToString
                Me.LabelLap16.Text = row("Laps").ToString & "L"
                Me.LabelLastLapTime16.Text = String.Format("{0:0.000}", row("BestLap"))
                Me.LabelBestLap16.Text = String.Format("{0:0.000}", row(strAddInfo))
            Case 16
                Me.LabelPos17.Text = "P" & (pDataPos + 1).ToString
                Me.LabelName17.Text = row("Driver").ToString
                Me.LabelTeam17.Text = row("Team").ToString
                Me.LabelClass17.Text = row("Class").ToString
                Me.LabelLap17.Text = row("Laps").ToString & "L"
                Me.LabelLastLapTime17.Text = String.Format("{0:0.000}", row("BestLap"))
                Me.LabelBestLap17.Text = String.Format("{0:0.000}", row(strAddInfo))
            Case 17
                Me.LabelPos18.Text = "P" & (pDataPos + 1).ToString
                Me.LabelName18.Text = row("Driver").ToString
                Me.LabelTeam18.Text = row("Team").ToString
                Me.LabelClass18.Text = row("Class").ToString
                Me.LabelLap18.Text = row("Laps").ToString & "L"
                Me.LabelLastLapTime18.Text = String.Format("{0:0.000}", row("BestLap"))
                Me.LabelBestLap18.Text = String.Format("{0:0.000}", row(strAddInfo))
            Case 18
                Me.LabelPos19.Text = "P" & (pDataPos + 1).ToString
                Me.LabelName19.Text = row("Driver").ToString
                Me.LabelTeam19.Text = row("Team").ToString
                Me.LabelClass19.Text = row("Class").ToString
                Me.LabelLap19.Text = row("Laps").ToString & "L"
                Me.LabelLastLapTime19.Text = String.Format("{0:0.000}", row("BestLap"))
                Me.LabelBestLap19.Text = String.Format("{0:0.000}", row(strAddInfo))
            Case 19
                Me.LabelPos20.Text = "P" & (pDataPos + 1).ToString
                Me.LabelName20.Text = row("Driver").ToString
                Me.LabelTeam20.Text = row("Team").ToString
                Me.LabelClass20.Text = row("Class").ToString
                Me.LabelLap20.Text = row("Laps").ToString & "L"
                Me.LabelLastLapTime20.Text = String.Format("{0:0.000}", row("BestLap"))
                Me.LabelBestLap20.Text = String.Format("{0:0.000}", row(strAddInfo))
        End Select
    End Sub

    ''' <summary>
    ''' Clears all 20 slots regardless of DispRowCount, so slots beyond the page size are also
    ''' emptied.
    ''' </summary>
    Private Sub ClearAllRow()
        For i As Integer = 0 To 19
            ClearBoard(i)
        Next i
    End Sub

    ''' <summary>
    ''' Blanks every label in slot pPos; values outside 0-19 are ignored.
    ''' </summary>
    Private Sub ClearBoard(ByVal pPos As Integer)
        Select Case pPos
            Case 0
                Me.LabelPos1.Text = ""
                Me.LabelName1.Text = ""
                Me.LabelTeam1.Text = ""
                Me.LabelClass1.Text = ""
                Me.LabelLap1.Text = ""
                Me.LabelLastLapTime1.Text = ""
                Me.LabelBestLap1.Text = ""
            Case 1
                Me.LabelPos2.Text = ""
                Me.LabelName2.Text = ""
                Me.LabelTeam2.Text = ""
                Me.LabelClass2.Text = ""
                Me.LabelLap2.Text = ""
                Me.LabelLastLapTime2.Text = ""
                Me.LabelBestLap2.Text = ""
            Case 2
                Me.LabelPos3.Text = ""
                Me.LabelName3.Text = ""
                Me.LabelTeam3.Text = ""
                Me.LabelClass3.Text = ""
                Me.LabelLap3.Text = ""
                Me.LabelLastLapTime3.Text = ""
                Me.LabelBestLap3.Text = ""
            Case 3
                Me.LabelPos4.Text = ""
                Me.LabelName4.Text = ""
                Me.LabelTeam4.Text = ""
                Me.LabelClass4.Text = ""
                Me.LabelLap4.Text = ""
                Me.LabelLastLapTime4.Text = ""
                Me.LabelBestLap4.Text = ""
            Case 4
                Me.LabelPos5.Text = ""
                Me.LabelName5.Text = ""
                Me.LabelTeam5.Text = ""
                Me.LabelClass5.Text = ""
                Me.LabelLap5.Text = ""
                Me.LabelLastLapTime5.Text = ""
                Me.LabelBestLap5.Text = ""
            Case 5
                Me.LabelPos6.Text = ""
                Me.LabelName6.Text = ""
                Me.LabelTeam6.Text = ""
                Me.LabelClass6.Text = ""
                Me.LabelLap6.Text = ""
                Me.LabelLastLapTime6.Text = ""
                Me.LabelBestLap6.Text = ""
            Case 6
                Me.LabelPos7.Text = ""
                Me.LabelName7.Text = ""
                Me.LabelTeam7.Text = ""
                Me.LabelClass7.Text = ""
                Me.LabelLap7.Text = ""
                Me.LabelLastLapTime7.Text = ""
                Me.LabelBestLap7.Text = ""
            Case 7
                Me.LabelPos8.Text = ""
                Me.LabelName8.Text = ""
                Me.LabelTeam8.Text = ""
                Me.LabelClass8.Text = ""
                Me.LabelLap8.Text = ""
                Me.LabelLastLapTime8.Text = ""
                Me.LabelBestLap8.Text = ""
            Case 8
                Me.LabelPos9.Text = ""
                Me.LabelName9.Text = ""
                Me.LabelTeam9.Text = ""
                Me.LabelClass9.Text = ""
                Me.LabelLap9.Text = ""
                Me.LabelLastLapTime9.Text = ""
                Me.LabelBestLap9.Text = ""
            Case 9
                Me.LabelPos10.Text = ""
                Me.LabelName10.Text = ""
                Me.LabelTeam10.Text = ""
                Me.LabelClass10.Text = ""
                Me.LabelLap10.Text = ""
                Me.LabelLastLapTime10.Text = ""
                Me.LabelBestLap10.Text = ""
            Case 10
                Me.LabelPos11.Text = ""
                Me.LabelName11.Text = ""
                Me.LabelTeam11.Text = ""
                Me.LabelClass11.Text = ""
                Me.LabelLap11.Text = ""
                Me.LabelLastLapTime11.Text = ""
                Me.LabelBestLap11.Text = ""
            Case 11
                Me.LabelPos12.Text = ""
                Me.LabelName12.Text = ""
                Me.LabelTeam12.Text = ""
                Me.LabelClass12.Text = ""
                Me.LabelLap12.Text = ""
                Me.LabelLastLapTime12.Text = ""
                Me.LabelBestLap12.Text = ""
            Case 12
                Me.LabelPos13.Text = ""
                Me.LabelName13.Text = ""
                Me.LabelTeam13.Text = ""
                Me.LabelClass13.Text = ""
                Me.LabelLap13.Text = ""
                Me.LabelLastLapTime13.Text = ""
                Me.LabelBestLap13.Text = ""
            Case 13
                Me.LabelPos14.Text = ""
                Me.LabelName14.Text = ""
                Me.LabelTeam14.Text = ""
                Me.LabelClass14.Text = ""
                Me.LabelLap14.Text = ""
                Me.LabelLastLapTime14.Text = ""
                Me.LabelBestLap14.Text = ""
            Case 14
                Me.LabelPos15.Text = ""
                Me.LabelName15.Text = ""
                Me.LabelTeam15.Text = ""
                Me.LabelClass15.Text = ""
                Me.LabelLap15.Text = ""
                Me.LabelLastLapTime15.Text = ""
                Me.LabelBestLap15.Text = ""
            Case 15
                Me.LabelPos16.Text = ""
                Me.LabelName16.Text = ""
                Me.LabelTeam16.Text = ""
                Me.LabelClass16.Text = ""
                Me.LabelLap16.Text = ""
                Me.LabelLastLapTime16.Text = ""
                Me.LabelBestLap16.Text = ""
            Case 16
                Me.LabelPos17.Text = ""
                Me.LabelName17.Text = ""
                Me.LabelTeam17.Text = ""
                Me.LabelClass17.Text = ""
                Me.LabelLap17.Text = ""
                Me.LabelLastLapTime17.Text = ""
                Me.LabelBestLap17.Text = ""
            Case 17
                Me.LabelPos18.Text = ""
                Me.LabelName18.Text = ""
                Me.LabelTeam18.Text = ""
                Me.LabelClass18.Text = ""
                Me.LabelLap18.Text = ""
                Me.LabelLastLapTime18.Text = ""
                Me.LabelBestLap18.Text = ""
            Case 18
                Me.LabelPos19.Text = ""
                Me.LabelName19.Text = ""
                Me.LabelTeam19.Text = ""
                Me.LabelClass19.Text = ""
                Me.LabelLap19.Text = ""
                Me.LabelLastLapTime19.Text = ""
                Me.LabelBestLap19.Text = ""
            Case 19
                Me.LabelPos20.Text = ""
                Me.LabelName20.Text = ""
                Me.LabelTeam20.Text = ""
                Me.LabelClass20.Text = ""
                Me.LabelLap20.Text = ""
                Me.LabelLastLapTime20.Text = ""
                Me.LabelBestLap20.Text = ""
        End Select
    End Sub

    ''' <summary>
    ''' Restores the class heading placeholder along with emptying every row.
    ''' </summary>
    Private Sub BoardAllClear()
        Me.LabelClassName.Text = "Class Name"
        ClearAllRow()
    End Sub

    ''' <summary>
    ''' All refresh work is delegated to TimerUpdateDo, whose interval UpdateBoard may change to 10
    ''' seconds.
    ''' </summary>
    Private Sub TimerUpdate_Tick(sender As Object, e As System.EventArgs) Handles TimerUpdate.Tick
        TimerUpdateDo()
    End Sub
End Class
