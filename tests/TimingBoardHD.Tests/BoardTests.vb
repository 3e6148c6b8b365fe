''' <summary>
''' Each test writes lap2.db through WithBoard, sets the board's settings, shows FormMain (its Load
''' fills the labels from the database), checks what is shown, then disposes the form and deletes
''' the database. The three shared rows put a different driver first on each key, so a sort order
''' can be read straight from the first three names. Tick calls the update step directly, which lets
''' paging and class cycling be checked without waiting for the timer. OnDialog answers windows that
''' the board opens itself, such as the missing-database message and the config dialog.
''' </summary>
Public Class BoardTests
    ' Each driver is first on another key (ms): A best lap, B average, C best three-lap run.
    Private ReadOnly mRows() As String = {"1,SS,A,60000,70000,69000,1", "2,SS,B,61000,62000,63000,1", "3,YT,C,62000,65000,61500,1"}

    <Fact>
    Public Sub StartFillsBoard()
        WithBoard(mRows, Sub(f)
                             Assert.Equal(ConnectionState.Open, CType(Field(f, "Connection"), SQLiteConnection).State)
                             Assert.Equal("All Class", f.LabelClassName.Text)
                             ' Driver A's best lap 60000 ms shows as 60.000 and MakeDb gives every
                             ' session 10 laps; with AddInfo 1 the last column shows the three-lap
                             ' run, 69000 ms.
                             Assert.Equal("P1 A SS 10L 60.000 69.000", String.Join(" ", f.LabelPos1.Text, f.LabelName1.Text, f.LabelClass1.Text, f.LabelLap1.Text, f.LabelLastLapTime1.Text, f.LabelBestLap1.Text))
                             ' There are only three rows, so the fourth line stays blank.
                             Assert.Equal("", f.LabelName4.Text)
                             Assert.True(f.TimerUpdate.Enabled)
                         End Sub)
    End Sub

    <Fact>
    Public Sub MissingDbShowsMessageAndEnds()
        ' With lap2.db gone, Load shows a message and the form closes itself. Show can then throw
        ' ObjectDisposedException, which is ignored.
        DropDb()
        Dim blnMsg As Boolean = False
        OnDialog(Sub(frm)
                     blnMsg = True
                     frm.Close()
                 End Sub)
        Dim f As New FormMain
        Try
            f.Show()
        Catch ex As ObjectDisposedException
        End Try
        Application.DoEvents()
        Assert.True(blnMsg)
        Assert.False(f.TimerUpdate.Enabled)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub RankingShowsTodayOnlyAndAddInfo()
        ' D has the fastest laps but has 1 day ago and run_flg 0, so it is hidden while
        ' TodayDataOnly holds and sorts first once it is off.
        Dim rows() As String = mRows.Concat({"4,YT,D,50000,51000,52000,0,1"}).ToArray()
        WithBoard(rows, Sub(f)
                            Assert.Equal("A B C", Names(f))
                            ' AddInfo 0 puts A's average lap, 70000 ms, in the last column.
                            Assert.Equal("70.000", f.LabelBestLap1.Text)
                        End Sub, pAddInfo:=0)
        WithBoard(rows, Sub(f) Assert.Equal("D A B", Names(f)), pToday:=False)
    End Sub

    <Fact>
    Public Sub ClassesCycle()
        WithBoard(mRows, Sub(f)
                             ' The SS class holds only A and B, so the third name is empty and
                             ' leaves a trailing space; the second Tick wraps back to SS.
                             Assert.Equal("SS A B ", f.LabelClassName.Text & " " & Names(f))
                             Tick(f)
                             Assert.Equal("YT C  ", f.LabelClassName.Text & " " & Names(f))
                             Tick(f)
                             Assert.Equal("SS", f.LabelClassName.Text)
                         End Sub, pMode:="class")
    End Sub

    <Theory>
    <InlineData("best_lap", "A B C")>
    <InlineData("ave_lap", "B C A")>
    <InlineData("cont3", "C B A")>
    <InlineData("speed", "A B C")>
    Public Sub SortKeys(pSort As String, pNames As String)
        ' Averages A 70000, B 62000, C 65000 give B C A; runs 69000, 63000, 61500 give C B A;
        ' speed follows the best lap.
        WithBoard(mRows, Sub(f) Assert.Equal(pNames, Names(f)), pSort:=pSort)
    End Sub

    <Theory>
    <InlineData(0, "60.000")>
    <InlineData(1, "60000.000")>
    Public Sub SpeedUnits(pUnit As Integer, pSpeed As String)
        ' With TrackLength 1000 m, A's 60 s best lap shows 60.000 for unit 0 and a thousand times
        ' that for unit 1.
        WithBoard(mRows, Sub(f) Assert.Equal(pSpeed, f.LabelBestLap1.Text), pAddInfo:=2, pUnit:=pUnit)
    End Sub

    <Fact>
    Public Sub PagingWraps()
        ' There are 25 drivers with best laps 60001 to 60025 ms, and DispRowCount is 20.
        Dim rows() As String = Enumerable.Range(1, 25).Select(Function(i) $"{i},SS,N{i},{60000 + i},70000,70000,0").ToArray()
        WithBoard(rows, Sub(f)
                            Assert.Equal("P20", f.LabelPos20.Text)
                            Assert.Equal(10000, f.TimerUpdate.Interval)
                            Tick(f)
                            ' The second page holds P21 to P25, so label 5 shows N25 and label 6
                            ' is blank; the next Tick wraps back to page one.
                            Assert.Equal("P21 N25 ", f.LabelPos1.Text & " " & f.LabelName5.Text & " " & f.LabelName6.Text)
                            Tick(f)
                            Assert.Equal("P1 N1", f.LabelPos1.Text & " " & f.LabelName1.Text)
                        End Sub)
    End Sub

    <Fact>
    Public Sub EmptyResultClearsBoard()
        ' With no rows, the class label keeps "Class Name" and the rows stay blank.
        WithBoard({}, Sub(f) Assert.Equal("Class Name  ", f.LabelClassName.Text & " " & f.LabelPos1.Text & " " & f.LabelName1.Text))
    End Sub

    <Fact>
    Public Sub ClockRuns()
        WithBoard(mRows, Sub(f)
                             Dim t As Date = Now.AddSeconds(3)
                             ' The loop waits up to 3 s for the clock label to leave its initial
                             ' text, pumping messages so its timer can run.
                             Do While f.LabelTime.Text = "00:00:00" AndAlso Now < t
                                 Application.DoEvents()
                             Loop
                             Assert.InRange((Now - Date.Parse(f.LabelTime.Text)).Duration.TotalSeconds, 0, 2)
                         End Sub)
    End Sub

    <Fact>
    Public Sub ConfigChangesBoard()
        WithBoard(mRows, Sub(f)
                             ' The config dialog is modal, so PerformClick blocks until the dialog
                             ' closes. OnDialog is therefore registered first; its timer fires
                             ' inside the modal loop.
                             OnDialog(Sub(frm)
                                          Dim dlg As DialogConfig = frm
                                          dlg.ComboBoxSortOrder.SelectedItem = "ave_lap"
                                          dlg.ComboBoxAddInfo.SelectedIndex = 0
                                          dlg.ButtonOK.PerformClick()
                                      End Sub)
                             f.ConfigToolStripMenuItem.PerformClick()
                             Assert.Equal("B C A 62.000", Names(f) & " " & f.LabelBestLap1.Text)
                             Assert.Equal("ave_lap", TimingBoardHD.My.Settings.SortOrder)
                         End Sub)
    End Sub

    <Fact>
    Public Sub ClosingClosesDb()
        WithBoard(mRows, Sub(f)
                             ' The connection is taken before Close, since closing disposes the
                             ' form.
                             Dim con As SQLiteConnection = Field(f, "Connection")
                             f.Close()
                             Assert.Equal(ConnectionState.Closed, con.State)
                         End Sub)
    End Sub
End Class
