Namespace My

    <Global.System.Diagnostics.DebuggerNonUserCode(),
     Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module SettingsProvider

        <Global.System.ComponentModel.Design.HelpKeyword("My.Settings")>
        Friend ReadOnly Property Settings() As Global.ValmeLio.My.MySettings
            Get
                ' My.Settings is whatever MySettings.Default returns; this property adds no caching of
                ' its own.
                Return Global.ValmeLio.My.MySettings.[Default]
            End Get
        End Property
    End Module
End Namespace
