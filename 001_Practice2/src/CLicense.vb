'SKELETON: to be written for real (issue 5)
Public Class CLicense
    Public Enum AppCodeType
        Practice
    End Enum
    Public Sub New(pCon As System.Data.SQLite.SQLiteConnection, pAppCode As AppCodeType)
    End Sub
    Public Function ChkPCDate() As Boolean
        Return False
    End Function
    Public Function ChkExpireDate() As Boolean
        Return False
    End Function
    Public Function ChkSID() As Boolean
        Return False
    End Function
    Public Sub SetLastUse()
    End Sub
    Public Function LicenseText() As String
        Return ""
    End Function
    Public Function LicecseRegistPost(pPassCode As String) As Integer
        Return -1
    End Function
End Class
