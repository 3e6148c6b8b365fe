''' <summary>
''' The lap rules of the decoder, fed through the stand-in into its own SerialConnect.
''' </summary>
Public Class DecoderTests
    Implements IDisposable

    Private ReadOnly mDecoder As New Practice2.CDecoderICTag(Practice2.CDecoder_Base.AppModeType.amPractice)
    Private ReadOnly mStandIn As New DecoderStandIn

    Public Sub New()
        mDecoder.DBOpen()
        mDecoder.DBDeleteAllLapData()
        Assert.True(mDecoder.SerialConnect(mStandIn.Port))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mDecoder.SerialClose()
        mStandIn.Dispose()
        mDecoder.DBClose()
    End Sub

    Private Function Sql(pSql As String, ParamArray pValues() As Object) As Object
        Return Scalar(mDecoder.DBConnectionLap, pSql, pValues)
    End Function

    Private Sub Feed(pLapCount As Integer, ParamArray pLines() As String)
        mStandIn.Send(pLines)
        WaitFor(Function() CLng(Sql("select count(*) from session_d")) = pLapCount, pLapCount & " passings")
    End Sub

    <Fact>
    Public Sub NewSessionAfterTimeout()
        ' 119 s after the last passing, over the 60 s of sessionTimeout.
        Feed(3, "P,7,1000,10,100", "P,7,31000,10,100", "P,7,150000,10,100")
        Assert.Equal("0:1:30000 1:0:0", Sql("select group_concat(run_flg || ':' || laps || ':' || session_time, ' ') from session_h where tp_no=7 order by session_id"))

        ' The decoder's noise samples go on: 61 s later the running session is closed.
        mStandIn.Send("N,180000,20", "N,211001,20")
        WaitFor(Function() CLng(Sql("select sum(run_flg) from session_h")) = 0, "the session to close")
    End Sub

    <Fact>
    Public Sub BestLapAverageAndThreeLapBest()
        Feed(6, SessionPassings(8, 5000))
        ' Laps 32.000 30.500 31.000 29.800 33.000: best 29.800 on lap 4, 156.300 s / 5,
        ' best three in a row 30.500 31.000 29.800.
        Assert.Equal("5 156300 29800 4 31260 30433", Sql("select laps || ' ' || session_time || ' ' || best_lap || ' ' || best_lap_at || ' ' || ave_lap || ' ' || cont_best_lap from session_h"))

        ' Lap 4 marked NG, as FormLap does: it leaves the best lap and every three-lap run.
        Sql("update session_d set error_flg=1 where lap=4")
        Practice2.CDecoder_Base.UpdateSessionH(mDecoder.DBConnectionLap, CLng(Sql("select session_id from session_h")))
        Assert.Equal("30500 2 31260 31167", Sql("select best_lap || ' ' || best_lap_at || ' ' || ave_lap || ' ' || cont_best_lap from session_h"))
    End Sub

    <Fact>
    Public Sub DeletesDataOlderThanTheMonths()
        Feed(4, "P,9,1000,10,100", "P,9,30000,10,100", "P,10,1000,10,100", "P,10,30000,10,100")
        Sql("update session_h set session_start_time=@p0 where tp_no=9", Now.AddMonths(-13).ToString("yyyy-MM-dd HH:mm:ss"))

        mDecoder.DeleteLapDataEarlier(12)

        Assert.Equal("10", Sql("select group_concat(tp_no) from session_h"))
        Assert.Equal(2L, Sql("select count(*) from session_d"))
    End Sub

End Class
