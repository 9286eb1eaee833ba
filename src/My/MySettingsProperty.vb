Namespace My
    ''' <summary>
    ''' Gives every caller My.Settings, the one shared instance of MySettings.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.ZalvaRel.My.MySettings
            Get
                Return Global.ZalvaRel.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
