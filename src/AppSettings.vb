''' <summary>
''' The project's settings class, returned by Settings.
''' </summary>
Friend NotInheritable Class AppSettings
    Inherits Global.System.Configuration.ApplicationSettingsBase

    ''' <summary>
    ''' Synchronized wraps one shared instance so that access to it is synchronized across threads,
    ''' and Default hands out that same object every time.
    ''' </summary>
    Private Shared defaultInstance As AppSettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New AppSettings()), AppSettings)

    Public Shared ReadOnly Property [Default]() As AppSettings
        Get
            Return defaultInstance
        End Get
    End Property
End Class
