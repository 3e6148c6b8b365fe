Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property AddInfo() As Integer
            Get
                Return CType(Me("AddInfo"), Integer)
            End Get
            Set(value As Integer)
                Me("AddInfo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property adEnable() As Boolean
            Get
                Return CType(Me("adEnable"), Boolean)
            End Get
            Set(value As Boolean)
                Me("adEnable") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("12")>
        Public Property autoDeleteMonth() As Integer
            Get
                Return CType(Me("autoDeleteMonth"), Integer)
            End Get
            Set(value As Integer)
                Me("autoDeleteMonth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("7")>
        Public Property chartRange() As Integer
            Get
                Return CType(Me("chartRange"), Integer)
            End Get
            Set(value As Integer)
                Me("chartRange") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0000")>
        Public Property configPasswd() As String
            Get
                Return CType(Me("configPasswd"), String)
            End Get
            Set(value As String)
                Me("configPasswd") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property displayData() As Integer
            Get
                Return CType(Me("displayData"), Integer)
            End Get
            Set(value As Integer)
                Me("displayData") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property firstBoot() As Boolean
            Get
                Return CType(Me("firstBoot"), Boolean)
            End Get
            Set(value As Boolean)
                Me("firstBoot") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property lapMail() As Boolean
            Get
                Return CType(Me("lapMail"), Boolean)
            End Get
            Set(value As Boolean)
                Me("lapMail") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("60")>
        Public Property lapMax() As Integer
            Get
                Return CType(Me("lapMax"), Integer)
            End Get
            Set(value As Integer)
                Me("lapMax") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("10")>
        Public Property lapMin() As Integer
            Get
                Return CType(Me("lapMin"), Integer)
            End Get
            Set(value As Integer)
                Me("lapMin") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property registNamePasswd() As Boolean
            Get
                Return CType(Me("registNamePasswd"), Boolean)
            End Get
            Set(value As Boolean)
                Me("registNamePasswd") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property secretMode() As Boolean
            Get
                Return CType(Me("secretMode"), Boolean)
            End Get
            Set(value As Boolean)
                Me("secretMode") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property showNewDataOnly() As Boolean
            Get
                Return CType(Me("showNewDataOnly"), Boolean)
            End Get
            Set(value As Boolean)
                Me("showNewDataOnly") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property shutdownPasswd() As Boolean
            Get
                Return CType(Me("shutdownPasswd"), Boolean)
            End Get
            Set(value As Boolean)
                Me("shutdownPasswd") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("My Track Name")>
        Public Property trackName() As String
            Get
                Return CType(Me("trackName"), String)
            End Get
            Set(value As String)
                Me("trackName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property comPort() As String
            Get
                Return CType(Me("comPort"), String)
            End Get
            Set(value As String)
                Me("comPort") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("60")>
        Public Property sessionTimeout() As Integer
            Get
                Return CType(Me("sessionTimeout"), Integer)
            End Get
            Set(value As Integer)
                Me("sessionTimeout") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("60")>
        Public Property noiseInterval() As Integer
            Get
                Return CType(Me("noiseInterval"), Integer)
            End Get
            Set(value As Integer)
                Me("noiseInterval") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")>
        Public Property smtpServer() As String
            Get
                Return CType(Me("smtpServer"), String)
            End Get
            Set(value As String)
                Me("smtpServer") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2525")>
        Public Property smtpPort() As Integer
            Get
                Return CType(Me("smtpPort"), Integer)
            End Get
            Set(value As Integer)
                Me("smtpPort") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("lapmail@localhost")>
        Public Property mailFrom() As String
            Get
                Return CType(Me("mailFrom"), String)
            End Get
            Set(value As String)
                Me("mailFrom") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8750/")>
        Public Property serviceUrl() As String
            Get
                Return CType(Me("serviceUrl"), String)
            End Get
            Set(value As String)
                Me("serviceUrl") = value
            End Set
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.Practice2.My.MySettings
            Get
                Return Global.Practice2.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
