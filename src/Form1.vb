' Main skinned DevExpress window of the app, whose many Shared fields act as global state for
' launcher paths, download links, checksums, pack data and the selected instance. Shared
' initializers run in declaration order, so the environment paths are set before the DecryptText
' results are joined onto them. Main registers the skins and runs the default Form1 instance. The
' constructor then restores saved settings: upgrade, skin and palette, window size, instance icon
' flag and icon lock. The two theme-menu handlers force the DevExpress skin back whenever
' iconoInstancia is False.
Imports System.ComponentModel
Imports System.Diagnostics
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports ValmeLio.Downloads.Classes
Imports System.Net.Http
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.UserSkins
Imports DevExpress.XtraBars.Helpers
Imports System.Drawing


Partial Public Class Form1
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Twelve slots, indexes 0 through 11.
    ''' </summary>
    Public Shared Comportamiento(11) As String
    Public Shared LanzadorDefinitivo As String = Nothing
    Public Shared ForceLaunchers As Boolean = False
    Public Shared MMjsonCache As String = Nothing

    'landing variables
    Dim point As New Point
    Dim pointLabel As New Point
    Dim X As Integer
    Dim Y As Integer
    Dim X2 As Integer
    Dim Y2 As Integer
    Dim ControlImagenSelec As PictureEdit
    Dim ControlEtiquetaSelec As LabelControl
    'Code multimc
    Public Shared code1 As String
    Public Shared code2 As String
    Public Shared code3 As String
    Public Shared code4 As String
    Public Shared code5 As String
    Public Shared code6 As String
    Public Shared code7 As String
    Public Shared codeFinal As String
    Public Shared RutaUniversal As String
    Public Shared VersionConf As String
    Public Shared Ubicacion As String
    Public Shared Launcher As String
    Public Shared Launcher2 As String
    Public Shared RamMax As String
    Public Shared RamMin As String
    Public Shared JavaRuta As String
    Public Shared JavaArgum As String
    Public Shared Vista As String
    'Botones Instancia
    Dim UbicacionBotonInst(41) As String
    'json
    Public Shared UbicacionActualApp As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' ExpandEnvironmentVariables swaps %appdata% for the current user's roaming folder; if the
    ''' variable is undefined the text is returned unchanged.
    ''' </summary>
    Public Shared RutaRoaming As String = Environment.ExpandEnvironmentVariables("%appdata%")
    Public Shared RutaLocal As String = Environment.ExpandEnvironmentVariables("%localappdata%")
    Public Shared CripKey As String = "<ENCRYPTION_KEY>"
    ''' <summary>
    ''' DecryptText runs during Form1's shared initialization, before any window exists, so an
    ''' exception here fails the type initializer and Form1 cannot be used at all.
    ''' </summary>
    Public Shared JsonModpackList As String = DecryptText("2U3UIvI7gYU1CJEyKWI89VJaV-3OL4Ige6q8OBDdkSMCODpBHYtmvTW-31rIwMupXdKW_LaqMMzpZ5ffmbCxXw8QcWYIZhbbWv2O2FmP3CrH14bGr31i0buej9bpGZ0j9CPkFjvsnm2vl0iETEMgud21cydq9rjmLK6TPTGqVQM4")
    Public Shared JsonIndividual As String = DecryptText("2U3UIvI7gYU1CJEyKWI89VJaV-3OL4Ige6q8OBDdkSMCODpBHYtmvSES5uD6NW78_mZzlg18CvAGXC2h5pveFQ7YsW-k-xTOjSlMaPmYeECzkMWJ1hI6_wrxFyvAH5NoQna0YY_T9P1M0ZRU0Qi4_XrvWQP5mVd1q7NjTKrH7hU=")

    'install modpack
    Public Shared Total As Integer = 40
    'Archivos de datos
    Public Shared DatosInfo As String = RutaLocal & (DecryptText("uaxNjaMDyuA1p6OtVcObk9v99u_O0uMgaBwPf-1PEpk3JRWllzsqENy9pBl9jTduV1_XJYba7M6jq5CbL1p6aw=="))
    ''' <summary>
    ''' The decrypted text is appended directly to RutaLocal, which is already assigned because it
    ''' is declared earlier in the class.
    ''' </summary>
    Public Shared DatosCarpeta As String = RutaLocal & (DecryptText("uaxNjaMDyuA1p6OtVcObk7RAE7KQnerMfauvqUGdHWbJvs6dxza4WlPNgPogw4g8nlzGw_FIkUjEYmK9y0KrZQ=="))
    Public Shared DatosCookie As String = RutaLocal & (DecryptText("uaxNjaMDyuA1p6OtVcObk6sJ7_myRf0SbNckuThY1X4="))
    'LanzadoresInstalados
    Public Shared LauncherList As New List(Of String)

    Public Shared InstanciaModifi As Integer

    Public Shared VanillaVersion As String
    Public Shared VanillaNameFile As String
    Public Shared VanillaLinkJar As String
    Public Shared VanillaLinkJson As String

    Public Shared ModpackPlay As Integer
    Public Shared NumeroBotonSeleccionado As Integer
    Public Shared InstanciaSelecSystem As String
    Public Shared InstanciaSelec As String
    Public Shared InstaCreado As String
    Public Shared InstaJugado As String
    Public Shared InstaDev As Boolean

    Dim MMjson1 As String = "eJzLKC0pKLbS18_Izc9Ld0pMKtbPTC0uzcvMc8xJzNVPyajUT6-sxKX8cgMAHsIL0w=="
    Dim MMjson2 As String = "eJzLKC0pKLbS18_Izc9LTc7PyU9Py0xO5VI-sRqn8tMba4dP-eUGAEusC-I="
    'updater scripts#
    Private WithEvents Downloader As New FileDownloaderPRO(True)
    Public Shared PremiumNuevo_exe_version As String
    Public Shared PremiumNuevo_exe_link1 As String
    Public Shared PremiumNuevo_exe_link2 As String
    Public Shared PremiumNuevo_exe_sha1 As String
    Public Shared SK_exe_version As String
    Public Shared SK_exe_link1 As String
    Public Shared SK_exe_link2 As String
    Public Shared SK_exe_sha1 As String
    Public Shared SK_jar_version As String
    Public Shared SK_jar_link1 As String
    Public Shared SK_jar_link2 As String
    Public Shared SK_jar_sha1 As String
    Public Shared Extreme_exe_version As String
    Public Shared Extreme_exe_link1 As String
    Public Shared Extreme_exe_link2 As String
    Public Shared Extreme_exe_sha1 As String
    Public Shared MMversion As String
    Public Shared MMtipo As String
    Public Shared MMsha1 As String
    Public Shared MMlink1 As String
    Public Shared MMlink2 As String

    Public Shared DllSha1 As String

    Public Shared DllLink1 As String
    Public Shared DllLink2 As String

    Public Shared UpdaterVersion As String
    Public Shared UpdaterSha1 As String
    Public Shared UpdaterLink1 As String
    Public Shared UpdaterLink2 As String

    Public Shared ForgeJsonLink1 As String
    Public Shared ForgeJsonLink2 As String

    Public Shared LaunchersJson1 As String
    Public Shared LaunchersJson2 As String


    Public Shared VersionesOptifine As String

    'packs
    Public Shared PackNombre As String
    Public Shared PackVersion As String
    Public Shared PackCambios As String
    Public Shared VersionActualPack As String
    Public Shared PackNombreJson As String
    'imagenes
    Public Shared rutaicono As String
    Public Shared nombreicono As String
    'version
    Public Shared VersionActual As String
    ''' <summary>
    ''' Both the leading and the trailing backslash are part of the value, so it is joined to a base
    ''' folder and a version name without adding separators.
    ''' </summary>
    Public Shared CarpetaVersion As String = "\.minecraft\versions\"


    Dim BloquearIconos As Boolean

    ''' <summary>
    ''' BaseDirectory ends with a separator, so an app in C:\App\ gives C:\App\Datos\Launchers\.
    ''' </summary>
    Dim RutaLanzadores As String = UbicacionActualApp & "Datos\Launchers\"
    Public Shared JsonLeidoUpdater As String

    Public Shared iconoInstancia As Boolean
    Public Shared MsgError As String
    Dim ErrorBgLoad As String
    Public Shared LauncherIntento As Integer

    Public Shared ForgeInstallerResult As Boolean
    Public Shared MsgActivacion As String
    Public Shared MsgActivacionImagen As Image

    Private components As System.ComponentModel.IContainer = Nothing
    Friend WithEvents BackgroundPreInicioSecundario As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' All skin calls here run after Main has registered the bonus skins, so saved bonus skin names
    ''' resolve.
    ''' </summary>
    Sub New()

        ' Esta llamada es exigida por el diseñador.
        InitializeComponent()

        ' This must follow InitializeComponent, because BarTemas is created there; the helper
        ' fills it with skin entries.
        SkinHelper.InitSkinPopupMenu(BarTemas)

        ' Add cualquier inicialización después de la llamada a InitializeComponent().

        'Obtenemos los colores que tenemos seleccionados
        If My.Settings.UpgradeRequired Then
            My.Settings.Upgrade()
            My.Settings.UpgradeRequired = False
            My.Settings.Save()
        End If

        ' In VB, comparing a String to Nothing with = is also True for an empty string, so both
        ' cases fall back to the DevExpress skin.
        If My.Settings.ApplicationSkinName = Nothing Then

            UserLookAndFeel.Default.SetSkinStyle(SkinStyle.DevExpress)
        Else
            UserLookAndFeel.Default.SkinName = My.Settings.ApplicationSkinName
        End If


        'Saved skin name and palette
        If (My.Settings.ApplicationSkinName IsNot Nothing) AndAlso (My.Settings.ApplicationSkinName <> String.Empty) Then
            If ((My.Settings.ApplicationSkinName = SkinStyle.Office2013) OrElse (My.Settings.ApplicationSkinName = SkinStyle.VisualStudio2013Blue) OrElse (My.Settings.ApplicationSkinName = SkinStyle.VisualStudio2013Dark) OrElse (My.Settings.ApplicationSkinName = SkinStyle.Bezier)) _
                AndAlso My.Settings.Palette IsNot Nothing AndAlso My.Settings.Palette <> String.Empty Then
                UserLookAndFeel.Default.SetSkinStyle(My.Settings.ApplicationSkinName, My.Settings.Palette)

            Else
                UserLookAndFeel.Default.SetSkinStyle(My.Settings.ApplicationSkinName)
            End If
        Else
            'Saved palette
            If (My.Settings.Palette IsNot Nothing) AndAlso (My.Settings.Palette <> String.Empty) Then
                UserLookAndFeel.Default.SetSkinStyle(SkinStyle.Bezier, (My.Settings.Palette))
            End If
        End If


        ' A Size compared to Nothing means the default 0 by 0 size, which happens when nothing was
        ' stored, so the window falls back to 622 by 527.
        If My.Settings.TamañoVentana = Nothing Then
            Me.Size = New Size(622, 527)
        Else
            Me.Size = My.Settings.TamañoVentana
        End If

        ' Both branches leave iconoInstancia equal to the stored setting.
        If My.Settings.iconoInstancia = False Then
            iconoInstancia = False
        Else
            iconoInstancia = My.Settings.iconoInstancia
        End If


        BloquearIconos = My.Settings.BloquearIconos

    End Sub
    Public Shared Sub Main()
        ' Visual styles and text rendering must be set before any window is created. Registering
        ' the bonus skins and enabling form skins before Form1 is built lets the constructor apply
        ' them and skin the title bar.
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        BonusSkins.Register()
        DevExpress.Skins.SkinManager.EnableFormSkins()
        ' The other forms reach the main window as the default instance Form1, so that is the
        ' window that runs.
        Application.Run(My.Forms.Form1)
    End Sub
    ''' <summary>
    ''' Each time the theme menu closes while iconoInstancia is False, any skin just chosen is
    ''' replaced by the DevExpress skin. Errors are swallowed.
    ''' </summary>
    Private Sub BarSubItem1_CloseUp(sender As Object, e As EventArgs) Handles BarTemas.CloseUp
        Try
            If iconoInstancia = False Then
                UserLookAndFeel.Default.SetSkinStyle(SkinStyle.DevExpress)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' When iconoInstancia is False, both menus are disabled, a warning is shown, the control panel
    ''' program is started and the skin is reset.
    ''' </summary>
    Private Sub BarSubItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarTemas.ItemClick
        Try
            If iconoInstancia = False Then
                ' BeginInvoke queues the change on the UI thread, so it runs after this handler
                ' returns rather than during the click.
                BarManager1.Form.BeginInvoke(New MethodInvoker(Sub() BarTemas.Enabled = False))
                BarManager1.Form.BeginInvoke(New MethodInvoker(Sub() BarButtonPalette.Enabled = False))
                ShowMessageBox("Can't configure the base color in the Instance Mode, try to use the themes or set values through the Control Panel ", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' A relative file name, so it is resolved from the process's working directory. If
                ' it cannot start, the empty Catch swallows the error and the skin reset below is
                ' skipped.
                Process.Start("zallemex_panel_Control.exe")
                UserLookAndFeel.Default.SetSkinStyle(SkinStyle.DevExpress)

            End If
        Catch
        End Try
    End Sub
End Class
