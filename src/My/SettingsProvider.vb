Namespace My

    <Global.System.Diagnostics.DebuggerNonUserCode(),
     Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module SettingsProvider

        <Global.System.ComponentModel.Design.HelpKeyword("My.Settings")>
        Friend ReadOnly Property Settings() As Global.ValmeLio.My.Settings
            Get
                ' My.Settings is whatever Settings.bua() returns; this property adds no caching of
                ' its own.
                Return Global.ValmeLio.My.Settings.bua()
            End Get
        End Property
    End Module
End Namespace
