'SKELETON: to be written for real (issue 5)
Public Class CNetwork
    Public Shared Function IsInternetConnected() As Boolean
        Return False
    End Function
End Class
