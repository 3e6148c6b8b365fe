'SKELETON: to be written for real (issue 4)
Public Class CDecoder_Base
    Public Enum AppModeType
        amPractice
    End Enum
    Public Enum RaceModeType
        None
        Practice
        Endurance
        LAP
    End Enum
    Public Enum RaceStatusType
        rsStandby
        rsStart
        rsStop
        rsFinish
    End Enum
    Public Enum StartModeType
        smStagger
        smFlag
    End Enum

    Public DBConnectionLap As New System.Data.SQLite.SQLiteConnection
    Public DBConnectionNoise As New System.Data.SQLite.SQLiteConnection
    Public DirtyFlg As Boolean
    Public PassListQ As New Queue(Of PassingDataForDisplay)
    Public MarqueeQ As New Queue(Of MarqueeData)
    Public RaceMode As RaceModeType
    Public RaceStatus As RaceStatusType
    Public SartMode As StartModeType
    Public RaceTime As Integer
    Public RaceLaps As Integer
    Public NowLaps As Integer
    Public StartTime As DateTime
    Public ComPortName As String = ""
    Public DecoderConnected As Boolean
    Public NoiseStatStr As String = ""

    Public Sub New(pAppMode As AppModeType)
    End Sub
    Public Sub DBOpen()
    End Sub
    Public Sub DBClose()
    End Sub
    Public Sub DeleteLapDataEarlier(pMonth As Integer)
    End Sub
    Public Sub DBBackupLapData()
    End Sub
    Public Sub DBDeleteAllLapData()
    End Sub
    Public Sub DBBackupNoiseData()
    End Sub
    Public Sub DBDeleteAllNoiseData()
    End Sub
    Public Function SerialConnect(pPortName As String) As Boolean
        Return False
    End Function
    Public Sub SerialClose()
    End Sub
    Public Sub ChkTimeOutForce()
    End Sub
    Public Sub RaceStart(pObj As Object)
    End Sub
    Public Shared Sub UpdateSessionH(pCon As System.Data.SQLite.SQLiteConnection, pSessionId As Long)
    End Sub
    Public Function LapMailNow(pSessionId As Integer) As Boolean
        Return False
    End Function
End Class
