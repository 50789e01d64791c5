Namespace My

    ''' <summary>
    ''' My.Settings: the program's settings, as MySettings.Designer.vb saves them on exit.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.My.MySettings
            Get
                Return Global.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
