'SKELETON: to be written for real (issue 5)
Public Class CAddMsg
    Public Enum AppCodeType
        Practice
    End Enum
    Public Sub New(pCultureName As String, pAppCode As AppCodeType)
    End Sub
    Public Function GetStartupMessage() As String
        Return ""
    End Function
    Public Function GetADMessage() As String
        Return ""
    End Function
End Class
