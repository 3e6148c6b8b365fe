''' <summary>
''' One passing for FormMain's list of the last passings, queued by the decoder in PassListQ.
''' lapTime is in seconds (0 for the first passing of a session).
''' </summary>
Public Class PassingDataForDisplay
    Public className As String
    Public driverName As String
    Public lapTime As Double

    Public Sub New(ByVal pClassName As String, ByVal pDriverName As String, ByVal pLapTime As Double)
        className = pClassName
        driverName = pDriverName
        lapTime = pLapTime
    End Sub
End Class
