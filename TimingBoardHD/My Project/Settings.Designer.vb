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
        Public Property SpeedUnit() As Integer
            Get
                Return CType(Me("SpeedUnit"), Integer)
            End Get
            Set(value As Integer)
                Me("SpeedUnit") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1000")>
        Public Property TrackLength() As Integer
            Get
                Return CType(Me("TrackLength"), Integer)
            End Get
            Set(value As Integer)
                Me("TrackLength") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public Property AddInfo() As Integer
            Get
                Return CType(Me("AddInfo"), Integer)
            End Get
            Set(value As Integer)
                Me("AddInfo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("best_lap")>
        Public Property SortOrder() As String
            Get
                Return CType(Me("SortOrder"), String)
            End Get
            Set(value As String)
                Me("SortOrder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("all")>
        Public Property DispMode() As String
            Get
                Return CType(Me("DispMode"), String)
            End Get
            Set(value As String)
                Me("DispMode") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property TodayDataOnly() As Boolean
            Get
                Return CType(Me("TodayDataOnly"), Boolean)
            End Get
            Set(value As Boolean)
                Me("TodayDataOnly") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("20")>
        Public Property DispRowCount() As Integer
            Get
                Return CType(Me("DispRowCount"), Integer)
            End Get
            Set(value As Integer)
                Me("DispRowCount") = value
            End Set
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.TimingBoardHD.My.MySettings
            Get
                Return Global.TimingBoardHD.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
