''' <summary>
''' Facts about this PC that the program shows or sends.
''' </summary>
Public Class CPCInfo
    ''' <summary>
    ''' The culture name, such as "en-US", that picks the language of the advertising messages.
    ''' </summary>
    Public ReadOnly Property CurrentCultureName As String
        Get
            Return Globalization.CultureInfo.CurrentCulture.Name
        End Get
    End Property

    Public ReadOnly Property HostName As String
        Get
            Return Environment.MachineName
        End Get
    End Property
End Class
