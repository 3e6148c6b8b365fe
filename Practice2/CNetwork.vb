''' <summary>
''' The maker's web service at My.Settings.serviceUrl, the only host the program talks to.
''' </summary>
Public Class CNetwork
    ''' <summary>
    ''' An answer that does not come within this time counts as no network.
    ''' </summary>
    Private Const TimeoutMs As Integer = 3000

    ''' <summary>
    ''' True when the service answers.
    ''' </summary>
    Public Shared Function IsInternetConnected() As Boolean
        Return PostService("") IsNot Nothing
    End Function

    ''' <summary>
    ''' Posts name/value pairs, form-encoded, to a path under the service and returns its answer,
    ''' or Nothing when the service does not answer.
    ''' </summary>
    Friend Shared Function PostService(pPath As String, ParamArray pNameValues() As String) As String
        Dim body As New Text.StringBuilder
        Dim data() As Byte
        Dim req As Net.HttpWebRequest

        For i As Integer = 0 To pNameValues.Length - 2 Step 2
            If body.Length > 0 Then body.Append("&")
            body.Append(pNameValues(i) & "=" & Uri.EscapeDataString(pNameValues(i + 1)))
        Next
        data = Text.Encoding.UTF8.GetBytes(body.ToString)

        Try
            req = CType(Net.WebRequest.Create(My.Settings.serviceUrl & pPath), Net.HttpWebRequest)
            req.Method = "POST"
            req.Timeout = TimeoutMs
            req.ReadWriteTimeout = TimeoutMs
            req.ContentType = "application/x-www-form-urlencoded"
            Using reqStream As IO.Stream = req.GetRequestStream()
                reqStream.Write(data, 0, data.Length)
            End Using
            Using res As Net.WebResponse = req.GetResponse(), reader As New IO.StreamReader(res.GetResponseStream(), Text.Encoding.UTF8)
                Return reader.ReadToEnd()
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
End Class
