Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Practice2.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property MainString1() As String
            Get
                Return ResourceManager.GetString("MainString1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MainString2() As String
            Get
                Return ResourceManager.GetString("MainString2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MainString3() As String
            Get
                Return ResourceManager.GetString("MainString3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MainString4() As String
            Get
                Return ResourceManager.GetString("MainString4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MainString5() As String
            Get
                Return ResourceManager.GetString("MainString5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MainString6() As String
            Get
                Return ResourceManager.GetString("MainString6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MainString11() As String
            Get
                Return ResourceManager.GetString("MainString11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MainString12() As String
            Get
                Return ResourceManager.GetString("MainString12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MainString13() As String
            Get
                Return ResourceManager.GetString("MainString13", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MainString14() As String
            Get
                Return ResourceManager.GetString("MainString14", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MainString15() As String
            Get
                Return ResourceManager.GetString("MainString15", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MainString16() As String
            Get
                Return ResourceManager.GetString("MainString16", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
