'SKELETON: to be written for real (issue 4)
Public Class PassingDataForDisplay
    Public className As String
    Public driverName As String
    Public lapTime As Double
End Class
