''' <summary>
''' The main window and the server picker read the settings as PingSettings.Settings: the same
''' object as My.Settings under another name.
''' </summary>
Friend Module PingSettings
    Friend ReadOnly Property Settings() As My.MySettings
        Get
            Return My.Settings
        End Get
    End Property
End Module
