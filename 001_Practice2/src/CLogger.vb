'SKELETON: to be written for real (issue 5)
Public Class CLogger
    Public Enum AppCodeType
        Practice
    End Enum
    Public Sub New(pLicense As CLicense, pCon As System.Data.SQLite.SQLiteConnection, pAppCode As AppCodeType)
    End Sub
    Public Function PostPGStatus(pKind As String, pMessage As String) As Boolean
        Return False
    End Function
    Public Sub PostExceptionLog(pWhere As String, pMessage As String)
    End Sub
End Class
