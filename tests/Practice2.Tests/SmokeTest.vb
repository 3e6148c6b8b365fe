Public Class SmokeTest
    <Fact>
    Public Sub DecoderExists()
        Dim d As New Practice2.CDecoderICTag(Practice2.CDecoder_Base.AppModeType.amPractice)
        Assert.NotNull(d.DBConnectionLap)
        Dim f As New Practice2.FormSplash
        Assert.Equal("0000", Practice2.My.Settings.configPasswd)
    End Sub
End Class
