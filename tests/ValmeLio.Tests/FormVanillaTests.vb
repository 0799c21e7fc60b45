Imports System.Net
Imports System.Reflection
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports ValmeLio

''' <summary>
''' FormVanilla (new instance: version list, Vanilla and Forge installs, import) and the version
''' installer FormForgeWebModificar, on local files served under the addresses the code downloads.
''' </summary>
Public Class FormVanillaTests

    ' The plain manifest address of BackgroundLoad, served from a local file.
    Private Class Servidor
        Implements IWebRequestCreate
        ''' <summary>
        ''' The local file every request under the registered prefix is answered with.
        ''' </summary>
        Public Shared Archivo As String
        ''' <summary>
        ''' The requested address is ignored and a WebRequest is made for the local file path. Every
        ''' address under the prefix therefore reads the same manifest.
        ''' </summary>
        Public Function Create(uri As Uri) As WebRequest Implements IWebRequestCreate.Create
            Return WebRequest.Create(New Uri(Archivo))
        End Function
    End Class

    ''' <summary>
    ''' A new folder under the temp path for each run, named with a GUID in "N" form (32 hex digits
    ''' with no hyphens), so runs never share files.
    ''' </summary>
    Private Shared ReadOnly Datos As String = Path.Combine(Path.GetTempPath(), "valmelio_va_" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Set once the files exist. They are written only once per process, so a test that moves one
    ''' must put it back.
    ''' </summary>
    Private Shared Servido As Boolean

    ''' <summary>Writes the manifests, version JSON, client jar and Forge lists the installers read.</summary>
    Private Shared Sub Preparar()
        ' Set on every call, before the early return, so each test starts online whatever an
        ' earlier one left.
        AppHelpers.IsOnline = True
        If Servido Then Return
        Servido = True
        Directory.CreateDirectory(Datos)
        Dim cliente = Path.Combine(Datos, "client.jar")
        ' A 2048-byte zero-filled file that the installs copy as the client jar.
        File.WriteAllBytes(cliente, New Byte(2047) {})
        Dim versionJson = Path.Combine(Datos, "1.20.1.json")
        ' The version JSON points downloads.client.url at the local jar, so the download reads
        ' from disk.
        File.WriteAllText(versionJson, New JObject(New JProperty("downloads", New JObject(New JProperty("client", New JObject(New JProperty("url", cliente)))))).ToString())
        ' The plain manifest (combo list) with the manifest's own type words.
        Dim plano = Path.Combine(Datos, "version_manifest.json")
        ' Three versions with three types. "Stable" lists only the release 1.20.1, and "All
        ' Versions" lists all three.
        File.WriteAllText(plano, "{""versions"":[{""id"":""1.20.1"",""type"":""release"",""url"":""x""},{""id"":""23w01a"",""type"":""snapshot"",""url"":""x""},{""id"":""b1.7"",""type"":""old_beta"",""url"":""x""}]}")
        Servidor.Archivo = plano
        ' From here on, requests to the manifest host go to Servidor.Create.
        WebRequest.RegisterPrefix("https://launchermeta.mojang.com/", New Servidor())
        ' The hidden addresses are their tokens: files of that name in the current folder.
        Dim tipo = StringResolver.GetString(1216357756)
        ' Only the 1.20.1 entry carries the resolved type and a real URL, so the platform grid
        ' lists one row. JsonConvert.ToString quotes and escapes the path, so C:\T\1.20.1.json is
        ' written as "C:\\T\\1.20.1.json".
        File.WriteAllText(StringResolver.GetString(1216357647), "{""versions"":[{""id"":""1.20.1"",""type"":""" & tipo & """,""url"":" & JsonConvert.ToString(versionJson) & "},{""id"":""23w01a"",""type"":""otro"",""url"":""x""},{""id"":""1.19"",""type"":""release"",""url"":""x""}]}")
        ' The version list holds one key mapping to an entry for 1.20.1 plus a resolved suffix.
        File.WriteAllText(StringResolver.GetString(1216803092), "{""" & StringResolver.GetString(1216803195) & """:{""1.20.1-" & StringResolver.GetString(1216803190) & """:""a""}}")
        ' A row fragment whose href is what the installer picks up. The Forge test expects
        ' ServerUrl to equal "forge-installer.exe".
        Dim fila = StringResolver.GetString(1216802744) & "forge-build"" href=""forge-installer.exe""" & StringResolver.GetString(1216802911)
        ' The page file is named from resolved parts around "1.20.1" and wraps the row fragment.
        File.WriteAllText(StringResolver.GetString(1216802948) & "1.20.1" & StringResolver.GetString(1216803037),
                          StringResolver.GetString(1216803049) & "x" & StringResolver.GetString(1216464666) &
                          StringResolver.GetString(1216802939) & fila & StringResolver.GetString(1216802731))
        ' The stand-in installer: a small program that starts and ends at once (over the size limit).
        File.Copy(Path.Combine(Runtime.InteropServices.RuntimeEnvironment.GetRuntimeDirectory(), "al.exe"), "forge-installer.exe", True)
    End Sub

    Private Shared Function Fila(n As Integer) As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs
        ' A single left click at 0,0 on row n, in the shape the grid's RowClick handler takes.
        Return New DevExpress.XtraGrid.Views.Grid.RowClickEventArgs(New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0), n)
    End Function

    ''' <summary>Opens the new-instance dialog as Form1's "Agregar" does (non-modally, to drive it).</summary>
    Private Shared Function AbrirVanilla() As FormVanilla
        ' The main window comes first, then the files the dialog reads while it opens.
        Programa.Principal()
        Preparar()
        Dim f = ValmeLio.My.MyProject.Forms.FormVanilla
        f.Show()
        ' The version combo must be filled and BackgroundLoad idle before the dialog is used.
        Assert.True(Programa.Esperar(Function() f.ComboMC.Properties.Items.Count > 0 AndAlso Not f.BackgroundLoad.IsBusy))
        Return f
    End Function

    Private Shared Function Info(n As Integer) As ViewModelFactory.ClassInfoInsta
        ' Reads the name file of slot n from the data folder, built from the same resolved parts
        ' used elsewhere.
        Return JsonConvert.DeserializeObject(Of ViewModelFactory.ClassInfoInsta)(File.ReadAllText(Form1.UbicacionActualApp & StringResolver.GetString(1216400024) & n & StringResolver.GetString(1216399603)))
    End Function

    <Fact>
    Public Sub CargaLaListaDeVersionesSegunElCanal()
        Dim f = AbrirVanilla()
        ' "Stable" lists the releases only.
        Assert.Equal({"1.20.1"}, f.ComboMC.Properties.Items.Cast(Of Object).Select(Function(x) x.ToString()).ToArray())
        ' Switching the channel reloads the combo with all three versions from the manifest.
        f.ComboRelease.SelectedItem = "All Versions"
        Assert.True(Programa.Esperar(Function() f.ComboMC.Properties.Items.Count = 3 AndAlso Not f.BackgroundLoad.IsBusy))
        ' Closing disposes the modeless form, so the next test gets a new default instance.
        f.Close()
    End Sub

    <Fact>
    Public Sub InstalaVanillaYLaMuestraEnLaVentanaPrincipal()
        Dim f = AbrirVanilla()
        ' The install takes the first free slot, so n is read beforehand; the assert at the end
        ' checks the slot is now taken.
        Dim n = AppHelpers.FindFreeFolderIndex()
        f.CheckVanilla.Checked = True
        ' The Click handler is called directly after Checked is set, since that handler is what
        ' loads the version rows.
        Llamar(f, "CheckVanilla_Click", f.CheckVanilla, EventArgs.Empty)
        Assert.True(Programa.Esperar(Function() f.GridView1.RowCount = 1 AndAlso Not f.BackgroundVanilla.IsBusy))
        ' The row click is what sets the selected version.
        Llamar(f, "GridView1_RowClick", f.GridView1, Fila(0))
        Assert.Equal("1.20.1", MinecraftVersionLoader.SelectedVersion)
        f.TextEditNombre.Text = "Mi Vanilla"
        f.CrearNueva.PerformClick()
        ' Any messages the app showed are joined into the failure text, so a failed install
        ' reports why.
        Assert.True(Programa.Esperar(Function() f.IsDisposed OrElse Not f.Visible, 30), String.Join(" | ", Programa.Mensajes))

        Dim carpeta = Form1.UbicacionActualApp & StringResolver.GetString(1216401877) & n
        Assert.True(File.Exists(carpeta & StringResolver.GetString(1216357859) & "1.20.1" & StringResolver.GetString(1216403910) & "\client.jar"))
        Assert.Equal("Mi Vanilla", Info(n).Nombre)
        Dim fechas = JsonConvert.DeserializeObject(Of ViewModelFactory.DatosInstancia)(File.ReadAllText(carpeta & StringResolver.GetString(1216413031)))
        Assert.False(String.IsNullOrEmpty(fechas.creado))
        ' The launch config is valid JSON inside the instance folder.
        JObject.Parse(File.ReadAllText(carpeta & "\Extraccion.zip"))
        Dim etiqueta = Programa.Principal().XtraScrollableControl1.Controls("l_p" & n)
        Assert.Equal("Mi Vanilla", etiqueta.Text)
        Assert.True(etiqueta.Visible)
        Assert.True(Programa.Principal().XtraScrollableControl1.Controls("b_p" & n).Visible)
        Assert.NotEqual(n, AppHelpers.FindFreeFolderIndex())
        ' The card carries the platform's default icon from the library: a click shows it in the side panel.
        Programa.Clic(Programa.Principal().XtraScrollableControl1.Controls("b_p" & n))
        Assert.True(Programa.Esperar(Function() Programa.Principal().SeleccionNombre.Text = "Mi Vanilla"))
    End Sub

    ' A version JSON without its downloads part ends in ErrorMessage, the one thing the install's
    ' handlers read, instead of leaving the download list half filled.
    <Fact>
    Public Sub UnaVersionSinDescargasQuedaEnElMensajeDeError()
        Preparar()
        MinecraftVersionLoader.VersionJsonUrl = Path.Combine(Datos, "roto.json")
        ' "{}" has no downloads part at all.
        File.WriteAllText(MinecraftVersionLoader.VersionJsonUrl, "{}")
        MinecraftVersionLoader.PrepareVersionDownload()
        Assert.NotNull(MinecraftVersionLoader.ErrorMessage)
        ' No URL may be queued once the error is set.
        Assert.Empty(MinecraftVersionLoader.DownloadUrls)
    End Sub

    <Fact>
    Public Sub ImportaUnaCarpetaEnUnaRanuraNueva()
        Dim f = AbrirVanilla()
        Dim origen = Path.Combine(Datos, "juego")
        Directory.CreateDirectory(Path.Combine(origen, "mods"))
        File.WriteAllText(Path.Combine(origen, "mods", "a.jar"), "a")
        Dim n = AppHelpers.FindFreeFolderIndex()
        ' Page 1 is the import tab.
        f.TabPane1.SelectedPageIndex = 1
        f.C_TextEditNombre.Text = "Importada"
        f.C_TextEditRuta.Text = origen
        f.C_CrearNueva.PerformClick()
        Assert.True(Programa.Esperar(Function() f.IsDisposed OrElse Not f.Visible, 30), String.Join(" | ", Programa.Mensajes))

        Dim carpeta = Form1.UbicacionActualApp & StringResolver.GetString(1216401877) & n
        ' The folder's contents land directly in the slot folder, so mods\a.jar sits at the top
        ' level.
        Assert.True(File.Exists(carpeta & "\mods\a.jar"))
        Assert.Equal("Importada", Info(n).Nombre)
        Assert.True(File.Exists(carpeta & StringResolver.GetString(1216413031)))
        Assert.Equal("Importada", Programa.Principal().XtraScrollableControl1.Controls("l_p" & n).Text)
    End Sub

    ' The placeholder of the import name box counts as no name; with every slot up to the limit
    ' taken there is no slot to copy into.
    <Fact>
    Public Sub ImportarSinNombreOSinEspacioNoCopiaNada()
        Dim f = AbrirVanilla()
        Dim n = AppHelpers.FindFreeFolderIndex()
        f.TabPane1.SelectedPageIndex = 1
        ' A path is given but the name box is left at its placeholder.
        f.C_TextEditRuta.Text = Datos
        Programa.Mensajes.Clear()
        f.C_CrearNueva.PerformClick()
        Assert.True(Programa.Esperar(Function() Programa.Mensajes.Count > 0))
        ' The button comes back enabled, so the user can retry.
        Assert.True(f.C_CrearNueva.Enabled)
        Assert.False(Directory.Exists(Form1.UbicacionActualApp & StringResolver.GetString(1216401877) & n))

        Dim total = Form1.Total
        ' With n the first free slot, a limit of n - 1 leaves no free slot within it. For n = 7
        ' the limit is 6, and slots 1 to 6 are taken.
        Form1.Total = n - 1
        Try
            f.C_TextEditNombre.Text = "Sin espacio"
            Programa.Mensajes.Clear()
            f.C_CrearNueva.PerformClick()
            ' The dialog closes even though nothing was copied.
            Assert.True(Programa.Esperar(Function() f.IsDisposed OrElse Not f.Visible, 30))
        Finally
            ' Restored in Finally, since Total is shared with the other tests.
            Form1.Total = total
        End Try
        Assert.Contains(Programa.Mensajes, Function(m) m.Contains("Maximo de instancias alcanzadas"))
        Assert.False(Directory.Exists(Form1.UbicacionActualApp & StringResolver.GetString(1216401877) & n))
    End Sub

    ' Unticking the active platform gives Install and Cancel back.
    <Fact>
    Public Sub DesmarcarLaPlataformaDevuelveLosBotones()
        Dim f = AbrirVanilla()
        f.CheckVanilla.Checked = False
        Llamar(f, "CheckVanilla_Click", f.CheckVanilla, EventArgs.Empty)
        ' The buttons return only once BackgroundPlataformas has finished.
        Assert.True(Programa.Esperar(Function() Not f.BackgroundPlataformas.IsBusy AndAlso f.CrearNueva.Enabled AndAlso f.OkCancelar.Enabled))
        f.Close()
    End Sub

    <Fact>
    Public Sub InstalaForgeHastaElInstaladorYEscribeLaInstancia()
        Dim f = AbrirVanilla()
        Dim n = AppHelpers.FindFreeFolderIndex()
        f.CheckForge.Checked = True
        Llamar(f, "CheckForge_Click", f.CheckForge, EventArgs.Empty)
        ' The Forge versions are read on two workers, and both must be idle with one row listed.
        Assert.True(Programa.Esperar(Function() f.GridView1.RowCount = 1 AndAlso Not f.BackVersionesForge.IsBusy AndAlso Not f.BackgroundForge.IsBusy, 30))
        Llamar(f, "GridView1_RowClick", f.GridView1, Fila(0))
        ' The row click stores the href read from the page.
        Assert.Equal("forge-installer.exe", MinecraftVersionLoader.ServerUrl)
        f.TextEditNombre.Text = "Mi Forge"
        Dim carpeta = Form1.UbicacionActualApp & StringResolver.GetString(1216401877) & n
        Dim esperando As Boolean
        ' The wait dialog opens once the installer was started; the installer's profile is there
        ' when the user presses Listo.
        Programa.AlAbrir = Sub(d)
                               ' The flag records that the dialog opened was the installer wait
                               ' dialog.
                               esperando = TypeOf d Is FormInstalador
                               ' The file the installer would leave, holding a profile keyed
                               ' "last". It is renamed to its version, so the assert below finds
                               ' "1.20.1-forge".
                               File.WriteAllText(carpeta & StringResolver.GetString(1216357905), "{""profiles"":{""last"":{""lastVersionId"":""1.20.1-forge""}}}")
                               CType(d, FormInstalador).BotonListo.PerformClick()
                           End Sub
        f.CrearNueva.PerformClick()
        ' Either the dialog is disposed, or it is hidden after the wait with BgFinalForge idle.
        ' Esperar is given 40.
        Assert.True(Programa.Esperar(Function() f.IsDisposed OrElse (esperando AndAlso Not f.Visible AndAlso Not f.BgFinalForge.IsBusy), 40))
        Programa.AlAbrir = Nothing

        Assert.True(esperando)
        ' The installer is copied into the version folder of the new slot.
        Assert.True(File.Exists(carpeta & StringResolver.GetString(1216357859) & "1.20.1" & StringResolver.GetString(1216403910) & "\forge-installer.exe"))
        Dim perfiles = JObject.Parse(File.ReadAllText(carpeta & StringResolver.GetString(1216357905)))
        Assert.NotNull(perfiles("profiles")("1.20.1-forge"))
        Assert.Equal("Mi Forge", Info(n).Nombre)
        Assert.Equal("Mi Forge", Programa.Principal().XtraScrollableControl1.Controls("l_p" & n).Text)
    End Sub

    ' An address that can't be had ends in the code's own message and closes the dialog.
    <Fact>
    Public Sub SinListaDeForgeTerminaEnElMensaje()
        Dim f = AbrirVanilla()
        Dim lista = StringResolver.GetString(1216803092)
        ' Moving the list file away makes the read fail.
        File.Move(lista, lista & ".no")
        Try
            Programa.Mensajes.Clear()
            f.CheckForge.Checked = True
            Llamar(f, "CheckForge_Click", f.CheckForge, EventArgs.Empty)
            Assert.True(Programa.Esperar(Function() f.IsDisposed OrElse Not f.Visible, 30), String.Join(" | ", Programa.Mensajes))
            Assert.NotEmpty(Programa.Mensajes)
        Finally
            ' Preparar will not write the file again in this process, so it has to be moved back.
            File.Move(lista & ".no", lista)
        End Try
    End Sub

    <Fact>
    Public Sub ElInstaladorDeVersionesInstalaEnLaInstanciaSeleccionada()
        Programa.Principal()
        Preparar()
        Dim n = AppHelpers.FindFreeFolderIndex()
        Dim carpeta = Form1.UbicacionActualApp & StringResolver.GetString(1216401877) & n
        ' A bare slot with empty profiles, made directly rather than through the instance dialog.
        Directory.CreateDirectory(carpeta)
        File.WriteAllText(carpeta & StringResolver.GetString(1216357905), "{""profiles"":{}}")
        Form1.NumeroBotonSeleccionado = n
        ' Reset so that a True afterwards can only come from this install.
        FormOpInsta.ForgeResult = False
        Dim f = ValmeLio.My.MyProject.Forms.FormForgeWebModificar
        f.Show()
        Assert.True(Programa.Esperar(Function() f.ComboMC.Properties.Items.Count > 0 AndAlso Not f.BackgroundLoad.IsBusy))
        f.CheckVanilla.Checked = True
        Llamar(f, "CheckVanilla_Click", f.CheckVanilla, EventArgs.Empty)
        Assert.True(Programa.Esperar(Function() f.GridView1.RowCount = 1 AndAlso Not f.BackgroundVanilla.IsBusy))
        Llamar(f, "GridView1_RowClick", f.GridView1, Fila(0))
        f.BotonInstalar.PerformClick()
        Assert.True(Programa.Esperar(Function() f.IsDisposed OrElse Not f.Visible, 30), String.Join(" | ", Programa.Mensajes))

        Assert.True(FormOpInsta.ForgeResult)
        Assert.True(File.Exists(carpeta & StringResolver.GetString(1216357859) & "1.20.1" & StringResolver.GetString(1216403910) & "\client.jar"))
        ' The profile key is a fixed prefix followed by the version, and its lastVersionId is the
        ' version.
        Assert.Equal("1.20.1", JObject.Parse(File.ReadAllText(carpeta & StringResolver.GetString(1216357905)))("profiles")("ValroBex1.20.1")("lastVersionId").ToString())
        ' Slot n is not tracked anywhere else, so this test removes it itself.
        Directory.Delete(carpeta, True)
    End Sub

    ' ProfileWriter: the files it writes are JSON other code can read back.
    <Fact>
    Public Sub ProfileWriterEscribeJsonValido()
        Programa.Principal()
        Dim dir = Path.Combine(Datos, "perfiles")
        Directory.CreateDirectory(Path.Combine(dir, "versions", "1.20.1"))
        ' "2048" comes out as "-Xmx2048m" in javaArgs.
        Form1.RamMax = "2048"

        ProfileWriter.WriteLaunchConfig(Path.Combine(dir, "launch.json"), "1.20.1")
        Dim config = JObject.Parse(File.ReadAllText(Path.Combine(dir, "launch.json")))
        Assert.Equal("1.20.1", config("info")("game").ToString())
        Assert.Contains("-Xmx2048m", config("info")("javaArgs").ToString())

        ' A Windows path as the default game folder is escaped.
        AppState.LastFile = "C:\Users\Ana\.minecraft"
        ' Writes a "(Default)" profile whose gameDir is AppState.LastFile, plus one profile for
        ' each folder under versions.
        ProfileWriter.ImportInstallations(dir)
        Dim perfiles = JObject.Parse(File.ReadAllText(Path.Combine(dir, "launcher_profiles.json")))
        Assert.Equal("C:\Users\Ana\.minecraft", perfiles("profiles")("(Default)")("gameDir").ToString())
        Assert.Equal("1.20.1", perfiles("profiles")("1.20.1")("lastVersionId").ToString())

        ' RemoveEmptyProfiles keeps the named profiles only, once each, under their names.
        Dim archivo = Path.Combine(dir, "launcher_profiles.json")
        ' a1 is named "Uno" and b2 has an empty name. Only a1 survives, re-keyed as "Uno", after
        ' "(Default)".
        File.WriteAllText(archivo, "{""profiles"":{""a1"":{""name"":""Uno""},""b2"":{""name"":""""}}}")
        ProfileWriter.RemoveEmptyProfiles(archivo)
        perfiles = JObject.Parse(File.ReadAllText(archivo))
        Assert.Equal({"(Default)", "Uno"}, perfiles("profiles").Cast(Of JProperty)().Select(Function(p) p.Name).ToArray())
    End Sub

    ' UpdateProfileEntry renames the profile "last" to its version; without one the file stays.
    <Fact>
    Public Sub ProfileWriterRenombraElPerfilLast()
        Dim archivo = Path.Combine(Datos, "perfiles_last.json")
        Directory.CreateDirectory(Datos)
        File.WriteAllText(archivo, "{""profiles"":{""last"":{""lastVersionId"":""1.12.2-forge""},""otro"":{}}}")
        ' The "last" profile is re-keyed under its lastVersionId, its name is set to that version,
        ' and "otro" stays.
        ProfileWriter.UpdateProfileEntry(archivo)
        Dim perfiles = JObject.Parse(File.ReadAllText(archivo))
        Assert.Null(perfiles("profiles")("last"))
        Assert.Equal("1.12.2-forge", perfiles("profiles")("1.12.2-forge")("name").ToString())
        Assert.NotNull(perfiles("profiles")("otro"))

        Dim sinLast = "{""profiles"":{""otro"":{}}}"
        File.WriteAllText(archivo, sinLast)
        ProfileWriter.UpdateProfileEntry(archivo)
        ' Compared as text, so any rewrite of the file at all, even a reformat, would fail here.
        Assert.Equal(sinLast, File.ReadAllText(archivo))
    End Sub
End Class
