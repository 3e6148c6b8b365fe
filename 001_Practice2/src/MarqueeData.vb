'SKELETON: to be written for real (issue 4)
Public Class MarqueeData
    Public messageStr As String
    Public color As Color
End Class
