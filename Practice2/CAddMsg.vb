''' <summary>
''' The marquee's start text and the advertising messages that the web service hands out.
''' </summary>
Public Class CAddMsg
    Public Enum AppCodeType
        Practice
    End Enum

    Private mCultureName As String
    Private mAppCode As AppCodeType
    ''' <summary>
    ''' Fetched from the service at the first call of GetADMessage; empty without network.
    ''' </summary>
    Private mMessages() As String
    Private mNextMsg As Integer = 0

    Public Sub New(pCultureName As String, pAppCode As AppCodeType)
        mCultureName = pCultureName
        mAppCode = pAppCode
    End Sub

    Public Function GetStartupMessage() As String
        Return " " & My.Application.Info.Title & " " & My.Application.Info.Version.ToString
    End Function

    ''' <summary>
    ''' The next message, one pass through the service's list in its order. "" once the list is
    ''' done or when the service did not answer, which ends the rotation.
    ''' </summary>
    Public Function GetADMessage() As String
        If mMessages Is Nothing Then
            mMessages = If(CNetwork.PostService("message", "app", mAppCode.ToString, "culture", mCultureName), "").Split(New Char() {vbCr(0), vbLf(0)}, StringSplitOptions.RemoveEmptyEntries)
        End If

        If mNextMsg >= mMessages.Length Then
            Return ""
        End If
        mNextMsg += 1
        Return mMessages(mNextMsg - 1)
    End Function
End Class
