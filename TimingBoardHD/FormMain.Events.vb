Partial Public Class FormMain

    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The refresh waits for lap2.db: it would tick while the message of OpenDB is shown.
        TimerUpdate.Enabled = False
        ' The banner picture is the .png of the exe's own name beside the exe.
        fileName = Application.ExecutablePath
        Connection = New System.Data.SQLite.SQLiteConnection
        ResultTable = New DataTable
        ClassTable = New DataTable
        ClassAllTable = New DataTable
        LoadSetting()
        OpenDB()
        LoadPict()
        ' When lap2.db is missing, OpenDB has asked the program to end and the board stays still.
        If Connection.State = ConnectionState.Open Then
            TimerUpdateDo()
            TimerUpdate.Enabled = True
        End If
    End Sub

    Private Sub LoadSetting()
        SortOrder = My.Settings.SortOrder
        DispMode = My.Settings.DispMode
        TodayDataOnly = My.Settings.TodayDataOnly
        DispRowCount = My.Settings.DispRowCount
    End Sub

    ''' <summary>
    ''' DispMode "all" ranks every class together. "class" shows one class per page cycle, taken
    ''' in turn from the classes with running sessions, or from every class when none runs.
    ''' </summary>
    Private Sub TimerUpdateDo()
        If CurDispRow = 0 Then
            If DispMode = "class" Then
                GetClass()
                Dim classes As DataTable = ClassTable
                If classes.Rows.Count = 0 Then
                    GetClassAll()
                    classes = ClassAllTable
                End If
                If classes.Rows.Count = 0 Then
                    BoardAllClear()
                    Exit Sub
                End If
                If CurrentClassNo > classes.Rows.Count - 1 Then
                    CurrentClassNo = 0
                End If
                Me.LabelClassName.Text = classes.Rows(CurrentClassNo)("class").ToString
                GetResult(Me.LabelClassName.Text)
                CurrentClassNo += 1
                ' Each class stays on the board for a page time, not for one second.
                Me.TimerUpdate.Interval = 10000
            Else
                Me.LabelClassName.Text = "All Class"
                GetResult("")
            End If
        End If
        If ResultTable.Rows.Count = 0 Then
            BoardAllClear()
        Else
            UpdateBoard()
        End If
    End Sub

    Private Sub TimerTime_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerTime.Tick
        Me.LabelTime.Text = Now.ToString("HH:mm:ss")
    End Sub

    Private Sub ConfigToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConfigToolStripMenuItem.Click
        If DialogConfig.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            LoadSetting()
            ' The next page cycle starts at once with the new settings.
            CurDispRow = 0
            CurrentClassNo = 0
            TimerUpdateDo()
        End If
    End Sub

    Private Sub FormMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        CloseDB()
    End Sub

End Class
