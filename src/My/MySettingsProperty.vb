Namespace My
    ''' <summary>
    ''' Gives the settings class its My.Settings name.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module MySettingsProperty
        <Global.System.ComponentModel.Design.HelpKeyword("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.BrivoLio.My.MySettings
            Get
                Return Global.BrivoLio.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
