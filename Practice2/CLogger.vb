''' <summary>
''' Posts the program's status and its errors to the maker's web service.
''' </summary>
Public Class CLogger
    Public Enum AppCodeType
        Practice
    End Enum

    Private mLicense As CLicense
    Private mAppCode As AppCodeType

    ''' <summary>
    ''' The licence gives this PC's id. Nothing is kept in the database, which pCon names.
    ''' </summary>
    Public Sub New(pLicense As CLicense, pCon As System.Data.SQLite.SQLiteConnection, pAppCode As AppCodeType)
        mLicense = pLicense
        mAppCode = pAppCode
    End Sub

    ''' <summary>
    ''' True when the service took the post.
    ''' </summary>
    Public Function PostPGStatus(pKind As String, pMessage As String) As Boolean
        Return Post("status", pKind, pMessage)
    End Function

    ''' <summary>
    ''' Never throws: an error without network is lost.
    ''' </summary>
    Public Sub PostExceptionLog(pWhere As String, pMessage As String)
        Post("exception", pWhere, pMessage)
    End Sub

    Private Function Post(pPath As String, pKind As String, pMessage As String) As Boolean
        Return CNetwork.PostService(pPath, "app", mAppCode.ToString, "pc", mLicense.PCId, "kind", pKind, "message", pMessage, "time", Now.ToString("yyyy-MM-dd HH:mm:ss")) IsNot Nothing
    End Function
End Class
