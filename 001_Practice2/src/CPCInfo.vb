'SKELETON: to be written for real (issue 5)
Public Class CPCInfo
    Public CurrentCultureName As String = ""
    Public HostName As String = ""
End Class
