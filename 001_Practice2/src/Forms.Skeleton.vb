'SKELETON: to be replaced by the real forms (issue 6), one file pair per form
Public Class FormSplash
    Inherits Form
    Friend WithEvents LabelStat As New Label
End Class
Public Class DialogConfigPasswd
    Inherits Form
    Friend WithEvents TextBoxPassword As New TextBox
End Class
Public Class DialogAbout
    Inherits Form
    Friend WithEvents LabelLicense As New Label
    Public Sub LicenseMode()
    End Sub
End Class
Public Class FormConfig
    Inherits Form
    Public Connection As System.Data.SQLite.SQLiteConnection
    Public Function GetComportName() As String
        Return My.Settings.comPort
    End Function
End Class
Public Class FormTP
    Inherits Form
    Public mAdminMode As Boolean
    Public Sub SetTPNum(pTPNum As String)
    End Sub
End Class
Public Class FormLap
    Inherits Form
    Public Sub SetLap(pSessionId As String, pLap As String)
    End Sub
End Class
