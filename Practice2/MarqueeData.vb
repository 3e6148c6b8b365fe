''' <summary>
''' A message for FormMain's marquee (such as a new best lap), queued by the decoder in MarqueeQ.
''' </summary>
Public Class MarqueeData
    Public messageStr As String
    Public color As Color

    Public Sub New(ByVal pMessageStr As String, ByVal pColor As Color)
        messageStr = pMessageStr
        color = pColor
    End Sub
End Class
