Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' FormMain calls this on the first run, to carry settings over into the store it then
        ''' saves. Under Mono there is no earlier store to carry over, and Save writes a setting
        ''' still at its default as an empty value, so each setting is given its own value here.
        ''' </summary>
        Public Shadows Sub Upgrade()
            For Each setting As Global.System.Configuration.SettingsProperty In Properties
                Me(setting.Name) = Me(setting.Name)
            Next
        End Sub

    End Class
End Namespace
