<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Shared helpers: lap2.db beside TimingBoardHD.exe, the board shown on it, private members.</summary>
Friend Module Board
    ''' <summary>
    ''' FormMain reads lap2.db from beside its executable, so the tests write it there.
    ''' </summary>
    Friend ReadOnly DbPath As String = TimingBoardHD.My.Application.Info.DirectoryPath + "/lap2.db"

    ''' <summary>Writes lap2.db with the shared schema. A row is "tp_no,class,driver,best_lap,ave_lap,cont_best_lap(ms),run_flg[,days ago]".</summary>
    Friend Sub MakeDb(ParamArray pRows() As String)
        ' Every call starts from a new file, so rows from an earlier test never remain.
        DropDb()
        ' Pooling is on, which is why DropDb clears the pools before deleting the file.
        Using con As New SQLiteConnection("Version=3;Data Source=" + DbPath + ";New=False;Compress=True;Pooling=True;Password=<password>")
            con.Open()
            Dim cmd As SQLiteCommand = con.CreateCommand()
            cmd.CommandText = "create table session_h(session_id INTEGER PRIMARY KEY AUTOINCREMENT, tp_no INTEGER, session_start_time TEXT, laps INTEGER, session_time INTEGER, best_lap INTEGER, best_lap_at INTEGER, cont_best_lap INTEGER, ave_lap INTEGER, run_flg INTEGER);" &
                "create table session_d(session_id INTEGER, lap INTEGER, pass_time INTEGER, session_time INTEGER, lap_time INTEGER, hit INTEGER, strength INTEGER, error_flg INTEGER, rec_time TEXT);" &
                "create table m_tp(tp_no INTEGER PRIMARY KEY, class TEXT, driver_name TEXT, driver_name_sub TEXT, team TEXT, data_hide INTEGER, mail_address TEXT)"
            cmd.ExecuteNonQuery()
            ' Because of "insert or replace", a repeated tp_no keeps one driver row but adds
            ' another session.
            cmd.CommandText = "insert or replace into m_tp(tp_no, class, driver_name, team, data_hide) values(@tp, @class, @name, 'Team', 0);" &
                "insert into session_h(tp_no, session_start_time, laps, session_time, best_lap, best_lap_at, cont_best_lap, ave_lap, run_flg) values(@tp, @start, 10, @ave * 10, @best, 3, @cont, @ave, @run)"
            For Each strRow As String In pRows
                ' Appending ",0" gives seven-field rows 0 days ago at index 7. For
                ' "4,YT,D,50000,51000,52000,0,1", index 7 is 1 and the extra 0 at index 8 is
                ' ignored.
                Dim s() As String = (strRow & ",0").Split(","c)
                cmd.Parameters.Clear()
                ' Select's indexed overload pairs each name with the field at the same position,
                ' so the row order must match this list.
                For Each p In {"@tp", "@class", "@name", "@best", "@ave", "@cont", "@run"}.Select(Function(n, i) New SQLiteParameter(n, s(i)))
                    cmd.Parameters.Add(p)
                Next
                ' The session start is now minus the days ago, so rows of 0 count as today for
                ' TodayDataOnly.
                cmd.Parameters.AddWithValue("@start", Now.AddDays(-CInt(s(7))).ToString("yyyy-MM-dd HH:mm:ss"))
                cmd.ExecuteNonQuery()
            Next
        End Using
    End Sub

    Friend Sub DropDb()
        ' Pooled connections can keep the file open, so the pools are cleared before deleting it;
        ' a missing file is no error for File.Delete.
        SQLiteConnection.ClearAllPools()
        IO.File.Delete(DbPath)
    End Sub

    ''' <summary>Writes lap2.db, sets the board's settings, shows the board (its Load fills it) and runs pCheck on it.</summary>
    Friend Sub WithBoard(pRows() As String, pCheck As Action(Of FormMain), Optional pSort As String = "best_lap", Optional pMode As String = "all", Optional pAddInfo As Integer = 1, Optional pUnit As Integer = 0, Optional pToday As Boolean = True)
        MakeDb(pRows)
        With TimingBoardHD.My.Settings
            .SortOrder = pSort : .DispMode = pMode : .AddInfo = pAddInfo : .SpeedUnit = pUnit
            ' TrackLength 1000 and DispRowCount 20 are fixed, and the speed and paging tests rely
            ' on them.
            .TodayDataOnly = pToday : .TrackLength = 1000 : .DispRowCount = 20
        End With
        Dim f As New FormMain
        Try
            ' Show runs Load, which fills the board from the database. The Finally block disposes
            ' the form and deletes the database even when a check fails.
            f.Show()
            pCheck(f)
        Finally
            f.Dispose()
            DropDb()
        End Try
    End Sub

    ''' <summary>Once a window other than the board opens (a message or a dialog), hands it to pAct.</summary>
    Friend Sub OnDialog(pAct As Action(Of Form))
        ' The timer runs on the UI thread, so it also fires while a modal dialog blocks the test.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each frm As Form In Application.OpenForms
                                   If TypeOf frm IsNot FormMain AndAlso frm.Visible Then
                                       ' The timer is disposed before pAct runs, so a window is
                                       ' handled once and later dialogs need a new OnDialog.
                                       t.Dispose()
                                       pAct(frm)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    Friend Function Field(o As Object, pName As String) As Object
        ' Only non-public instance fields are searched, so this fits private fields of the form
        ' such as Connection.
        Return o.GetType().GetField(pName, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o)
    End Function

    ''' <summary>What TimerUpdate's tick does.</summary>
    Friend Sub Tick(f As FormMain)
        ' Invoking the private update step directly lets a test move to the next page or class at
        ' once.
        f.GetType().GetMethod("TimerUpdateDo", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
    End Sub

    Friend Function Names(f As FormMain) As String
        ' Empty labels still add a space, so blank rows show up as trailing spaces in the expected
        ' strings.
        Return f.LabelName1.Text & " " & f.LabelName2.Text & " " & f.LabelName3.Text
    End Function
End Module
