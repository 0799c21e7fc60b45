Imports System.Reflection
Imports System.Security.Cryptography
Imports Ionic.Zip
Imports Newtonsoft.Json

''' <summary>
''' Modpacks and backups: FormProjectInstall (Agregar Modpack), FormUpdaterModpack (a pack's new
''' version), FormCurse (Agregar Curse) and FormInstantanea (backup of a folder). Every address the
''' forms download is a local file the test makes.
''' </summary>
Public Class ModpacksTests
    ''' <summary>
    ''' The program's default form instances; on this one test thread, each property hands back the
    ''' same form until that form is disposed, and then a new one.
    ''' </summary>
    Private Shared ReadOnly Formas As ValmeLio.My.MyProject.MyForms = ValmeLio.My.MyProject.Forms

    Private Shared Function Instancia(n As Integer) As String
        ' Folder of instance slot n: the program folder, a resolved folder prefix, and the number
        ' appended with no separator.
        Return ValmeLio.Form1.UbicacionActualApp & StringResolver.GetString(1216401877) & n
    End Function

    Private Shared Function Datos(n As Integer) As String
        ' Data folder of slot n, built the same way as Instancia; Info reads its file from here.
        Return ValmeLio.Form1.UbicacionActualApp & StringResolver.GetString(1216400024) & n
    End Function

    Private Shared Function Info(n As Integer) As ValmeLio.ViewModelFactory.ClassInfoInsta
        ' Deserializes slot n's info file and throws if the file is missing, so a check that may
        ' find no data tests File.Exists first and lets AndAlso skip this read.
        Return JsonConvert.DeserializeObject(Of ValmeLio.ViewModelFactory.ClassInfoInsta)(File.ReadAllText(Datos(n) & StringResolver.GetString(1216399603)))
    End Function

    Private Shared Function Sha1De(ruta As String) As String
        ' Gives SHA-1 as lowercase hex with no dashes, the form the pack JSON's sha1 fields use:
        ' BitConverter writes "AB-01-…", which becomes "ab01…".
        Using sha = SHA1.Create(), s = File.OpenRead(ruta)
            Return BitConverter.ToString(sha.ComputeHash(s)).Replace("-", "").ToLowerInvariant()
        End Using
    End Function

    ''' <summary>A folder of the test's own with a zip of the given entries (name, text).</summary>
    Private Shared Function Zip(ruta As String, ParamArray entradas As String()) As String
        ' Creates the parent folder first so the zip has somewhere to be saved.
        Directory.CreateDirectory(Path.GetDirectoryName(ruta))
        Using z As New ZipFile()
            ' Entries come in name/text pairs, so the count must be even: ("mods/a.jar", "mod")
            ' makes one entry whose content is "mod".
            For i As Integer = 0 To entradas.Length - 1 Step 2
                z.AddEntry(entradas(i), entradas(i + 1))
            Next
            z.Save(ruta)
        End Using
        Return ruta
    End Function

    Private Shared Function Fuente() As String
        ' Each call makes a fresh temp folder with a 32-digit GUID in its name, so no two tests
        ' share source files.
        Dim c = Path.Combine(Path.GetTempPath(), "pk_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(c)
        Return c
    End Function

    ''' <summary>Leaves the program's next dialog open until it closes itself (at most 60 s).</summary>
    Private Shared Sub DejarAbierto()
        ' Programa clears AlAbrir once the action has run, so the action sets itself again each
        ' time it sees the dialog still visible. The closer therefore skips the dialog until the
        ' 60 s limit and then closes it.
        Dim limite = Now.AddSeconds(60)
        Dim accion As Action(Of Form) = Nothing
        ' Declared first as Nothing so the lambda can refer to itself when it sets itself again.
        accion = Sub(f)
                     If Not f.Visible Then Return
                     ' A dialog that is no longer visible ends the loop: AlAbrir stays Nothing,
                     ' and later dialogs are answered as usual.
                     If Now < limite Then Programa.AlAbrir = accion Else f.Close()
                 End Sub
        Programa.AlAbrir = accion
    End Sub

    Private Shared Function PackJson(modpack As String, versiones As Object, Optional borrar As Object = Nothing, Optional descargar As Object = Nothing) As String
        ' The pack-list shape, with the top-level version fixed at "1.1". A missing borrar or
        ' descargar becomes an empty array, so both keys are always written.
        Return JsonConvert.SerializeObject(New With {.modpack = modpack, .version = "1.1", .versiones = versiones, .borrar = If(borrar, New Object() {}), .descargar = If(descargar, New Object() {})})
    End Function

    ' ---------------- FormProjectInstall ----------------

    ''' <summary>Opens Agregar Modpack on the pack list served as the file Form1.JsonModpackList.</summary>
    Private Shared Function AbrirInstalador(json As String) As ValmeLio.FormProjectInstall
        ' Makes sure the main window is up before the installer reads the shared state.
        Programa.Principal()
        ValmeLio.AppHelpers.IsOnline = True
        ' The installer reads its list from this file; it is deleted once loaded so later tests do
        ' not read it.
        File.WriteAllText(ValmeLio.Form1.JsonModpackList, json)
        Dim f = Formas.FormProjectInstall
        f.Show()
        ' Loading is done only when the combo has items, ProductName is set and BackgroundLoad2
        ' has stopped. Any one of these alone can be true while the load is still running.
        Assert.True(Programa.Esperar(Function() f.ComboBox3.Properties.Items.Count > 0 AndAlso ValmeLio.AppHelpers.ProductName IsNot Nothing AndAlso Not f.BackgroundLoad2.IsBusy))
        File.Delete(ValmeLio.Form1.JsonModpackList)
        Return f
    End Function

    ''' <summary>
    ''' Full install: local zip with a matching hash, a chosen icon, and the result seen in the
    ''' slot's files and on the main window.
    ''' </summary>
    <Fact>
    Public Sub AgregarModpackInstalaLaVersionConSuIconoEnUnaInstanciaNueva()
        Dim src = Fuente()
        Dim paquete = Zip(Path.Combine(src, "pack.zip"), ".minecraft/mods/a.jar", "mod")
        ' link2 is a local file path and sha1 is its real digest, so the check passes on the first
        ' download.
        Dim json = PackJson("PackPrueba", {New With {.version = "1.0", .file = "pack.zip", .link2 = paquete, .sha1 = Sha1De(paquete), .texto = "Notas"}})
        Dim ventana = Programa.Principal()
        ' Read before anything else creates an instance, because the asserts expect the install to
        ' take this slot.
        Dim n = ValmeLio.AppHelpers.FindFreeFolderIndex()
        ' A real 4×4 PNG in the icon library, so the icon the dialog answer picks exists on disk.
        Directory.CreateDirectory(ValmeLio.Form1.UbicacionActualApp & "\images\icon")
        Using png As New MemoryStream()
            Call New Bitmap(4, 4).Save(png, Imaging.ImageFormat.Png)
            File.WriteAllBytes(ValmeLio.Form1.UbicacionActualApp & "\images\icon\miicono.png", png.ToArray())
        End Using
        Dim f = AbrirInstalador(json)
        Assert.Equal("PackPrueba", f.TextBox1.Text)

        ' The icon dialog ends with the user's pick in Form1.rutaicono / nombreicono.
        Programa.AlAbrir = Sub(d)
                               ValmeLio.Form1.rutaicono = ValmeLio.Form1.UbicacionActualApp & "\images\icon\miicono.png"
                               ValmeLio.Form1.nombreicono = "miicono"
                               d.Close()
                           End Sub
        ' OnClick is protected, so it is invoked through reflection; the AlAbrir action set just
        ' above answers the dialog it opens.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.BotonIcon, {EventArgs.Empty})
        f.BotonInstalar.PerformClick()
        ' Allows 60 s for download, hash check and extraction before the form hides or is
        ' disposed.
        Assert.True(Programa.Esperar(Function() f.IsDisposed OrElse Not f.Visible, 60))

        Assert.Equal("mod", File.ReadAllText(Instancia(n) & "\.minecraft\mods\a.jar"))
        ' The downloaded package must be removed after extraction; only its contents stay.
        Assert.False(File.Exists(Instancia(n) & "\pack.zip"))
        Assert.True(File.Exists(Instancia(n) & "\Versiones.json"))
        Assert.Equal("PackPrueba", Info(n).Nombre)
        Assert.Equal("miicono", Info(n).Icono)
        Assert.True(ValmeLio.FormProjectInstall.ModpackInstallOk)
        Assert.True(ventana.XtraScrollableControl1.Controls("b_p" & n).Visible)
        ' The slot's button keeps the icon path in its Tag, so the end of that path shows which
        ' icon was picked.
        Assert.EndsWith("miicono.png", CStr(ventana.XtraScrollableControl1.Controls("b_p" & n).Tag))
        Assert.Equal("PackPrueba", ventana.XtraScrollableControl1.Controls("l_p" & n).Text)
    End Sub

    ' A package whose hash never matches is downloaded once more, then the install gives up with
    ' its message and leaves no instance data.
    <Fact>
    Public Sub UnPaqueteConOtroHashSeDescargaDosVecesYSeAbandona()
        Dim src = Fuente()
        Dim paquete = Zip(Path.Combine(src, "malo.zip"), "x.txt", "x")
        ' "0000" can never equal a 40-character digest, so every hash check fails.
        Dim json = PackJson("PackMalo", {New With {.version = "2.0", .file = "malo.zip", .link2 = paquete, .sha1 = "0000", .texto = ""}})
        Dim n = ValmeLio.AppHelpers.FindFreeFolderIndex()
        Dim f = AbrirInstalador(json)
        ' Cleared so that only messages from this install are matched.
        Programa.Mensajes.Clear()
        f.BotonInstalar.PerformClick()
        Assert.True(Programa.Esperar(Function() f.IsDisposed OrElse Not f.Visible, 60))
        ' Each entry is the title, ": ", then the texts. ": OK" is a box with an empty title whose
        ' first text is "OK".
        Assert.Contains(Programa.Mensajes, Function(m) m.StartsWith(": OK"))
        ' Passes if the slot has no info file, or if the file belongs to another pack.
        Assert.False(File.Exists(Datos(n) & StringResolver.GetString(1216399603)) AndAlso Info(n).Nombre = "PackMalo")
    End Sub

    ' Stop during the package download cancels it: the dialog closes, the part written is gone
    ' and no instance data is left.
    <Fact>
    Public Sub DetenerLaDescargaBorraLoDescargado()
        Dim grande = Path.Combine(Fuente(), "grande.zip")
        Using fs As New FileStream(grande, FileMode.Create)
            ' 1000 × 1024 × 1024 = 1,048,576,000 bytes with no contents written, big enough that
            ' the copy is still running when Stop is pressed.
            fs.SetLength(1000L * 1024 * 1024)
        End Using
        Dim n = ValmeLio.AppHelpers.FindFreeFolderIndex()
        Dim f = AbrirInstalador(PackJson("PackGrande", {New With {.version = "1.0", .file = "grande.zip", .link2 = grande, .sha1 = "0", .texto = ""}}))
        f.BotonInstalar.PerformClick()
        ' Waits until the partial file exists and Stop is enabled, so the click lands during the
        ' download.
        Assert.True(Programa.Esperar(Function() File.Exists(Instancia(n) & "\grande.zip") AndAlso f.btnStop.Enabled))
        f.btnStop.PerformClick()
        Assert.True(Programa.Esperar(Function() f.IsDisposed OrElse Not f.Visible))
        ' Waited for on its own, because the partial file may be removed after the dialog is
        ' already hidden.
        Assert.True(Programa.Esperar(Function() Not File.Exists(Instancia(n) & "\grande.zip")))
        Assert.False(File.Exists(Datos(n) & StringResolver.GetString(1216399603)) AndAlso Info(n).Nombre = "PackGrande")
        File.Delete(grande)
    End Sub

    ' A CurseForge CDN link asks for a key (FormPassword) and goes through ActivateLicenseAsync,
    ' which is refused here: nothing is downloaded and the dialog closes.
    <Fact>
    Public Sub ElEnlaceDeCurseForgePideUnaClaveQueQuedaRechazada()
        ' The address sits on loopback port 1, and the query part carries the CDN host name that
        ' leads to the key prompt.
        Dim json = PackJson("PackCurse", {New With {.version = "3.0", .file = "c.zip", .link2 = "https://127.0.0.1:1/c.zip?https://mediafilez.forgecdn.net", .sha1 = "0", .texto = ""}})
        Dim n = ValmeLio.AppHelpers.FindFreeFolderIndex()
        Dim f = AbrirInstalador(json)
        Dim pedida As String = Nothing
        ' DirectCast throws if the first dialog is not FormPassword. The action records the prompt
        ' text, types a key and confirms.
        Programa.AlAbrir = Sub(d)
                               Dim p = DirectCast(d, ValmeLio.FormPassword)
                               pedida = p.LabelEstado.Text
                               p.TextEdit1.Text = "CLAVE-PRUEBA"
                               p.SimpleButton1.PerformClick()
                           End Sub
        f.TextBox1.Text = "PackCurse"
        f.BotonInstalar.PerformClick()
        Assert.True(Programa.Esperar(Function() f.IsDisposed OrElse Not f.Visible, 60))
        ' The prompt's status label shows which download asked for the key.
        Assert.Equal("CurseForgeLoad", pedida)
        Assert.Equal("DatosFail", ValmeLio.AppHelpers.StatusMessage)
        Assert.False(File.Exists(Instancia(n) & "\c.zip"))
    End Sub

    ' ---------------- FormUpdaterModpack ----------------

    ''' <summary>
    ''' Installed pack in slot n with mods\viejo.jar, and what Form1's BackgroundPlay leaves for the
    ''' dialog when the pack list has version 1.1.
    ''' </summary>
    Private Shared Function PrepararActualizacion(up1 As String, descargar As Object, Optional sha1Up As String = Nothing, Optional fileUp As String = Nothing) As Integer
        ' Sets Form1's shared fields the updater reads, as if a newer pack version had been found
        ' for slot n.
        Programa.Principal()
        Dim n = ValmeLio.AppHelpers.FindFreeFolderIndex()
        Directory.CreateDirectory(Instancia(n) & "\.minecraft\mods")
        File.WriteAllText(Instancia(n) & "\.minecraft\mods\viejo.jar", "viejo")
        ValmeLio.Form1.ModpackPlay = n
        ValmeLio.Form1.PackNombre = "PackPrueba"
        ValmeLio.Form1.PackVersion = "1.1"
        ValmeLio.Form1.PackCambios = "Cambios"
        ' borrar lists mods/viejo.jar to be deleted. Up1 and Up2 are the same link, and descargar
        ' is whatever the caller passes.
        ValmeLio.Form1.JsonLeidoUpdater = PackJson("PackPrueba", {New With {.version = "1.1", .Up1 = up1, .Up2 = up1, .fileUp = fileUp, .sha1Up = sha1Up, .texto = "Cambios"}},
                                                   {New With {.tipo = "archivo", .nombre = "viejo.jar", .ruta = "mods/"}}, descargar)
        ' ProductVersion and ProductId also take the update link; a test can change them after
        ' this returns.
        ValmeLio.AppHelpers.ProductVersion = up1
        ValmeLio.AppHelpers.ProductId = up1
        Return n
    End Function

    Private Shared Function Actualizar() As ValmeLio.FormUpdaterModpack
        ' The label check confirms the dialog read PackNombre before the update starts.
        Dim f = Formas.FormUpdaterModpack
        f.Show()
        Assert.Equal("PackPrueba", f.Label2.Text)
        ' Waits up to 60 s for the update to run and the dialog to close; the form returned may
        ' already be disposed.
        f.iniciar11.PerformClick()
        Assert.True(Programa.Esperar(Function() f.IsDisposed OrElse Not f.Visible, 60))
        Return f
    End Function

    ''' <summary>
    ''' Update that downloads a verified zip and a verified file, deletes the old mod and leaves no
    ''' download folder.
    ''' </summary>
    <Fact>
    Public Sub LaNuevaVersionDelPackSeDescargaVerificaYReemplazaSusArchivos()
        Dim src = Fuente()
        Dim up = Zip(Path.Combine(src, "up.zip"), "config/nuevo.cfg", "cfg")
        File.WriteAllText(Path.Combine(src, "nuevo.jar"), "nuevo")
        Dim n = PrepararActualizacion(up, {New With {.nombre = "nuevo.jar", .tipo = "archivo", .ruta = "mods/", .link1 = Path.Combine(src, "nuevo.jar"), .sha1 = Sha1De(Path.Combine(src, "nuevo.jar"))}}, Sha1De(up), "up.zip")
        Actualizar()
        Assert.False(File.Exists(Instancia(n) & "\.minecraft\mods\viejo.jar"))
        Assert.Equal("nuevo", File.ReadAllText(Instancia(n) & "\.minecraft\mods\nuevo.jar"))
        Assert.Equal("cfg", File.ReadAllText(Instancia(n) & "\.minecraft\config\nuevo.cfg"))
        Assert.False(Directory.Exists(Instancia(n) & "\descargas"))
    End Sub

    ' A file whose first link gives another hash is fetched from its second link, and the update
    ' goes on with it.
    <Fact>
    Public Sub UnArchivoConOtroHashSeReintentaConSuSegundoEnlace()
        Dim src = Fuente()
        Directory.CreateDirectory(Path.Combine(src, "a"))
        Directory.CreateDirectory(Path.Combine(src, "b"))
        File.WriteAllText(Path.Combine(src, "a", "nuevo.jar"), "roto")
        File.WriteAllText(Path.Combine(src, "b", "nuevo.jar"), "bueno")
        ' Both links serve nuevo.jar: "roto" from a and "bueno" from b. The sha1 is b's, so a's
        ' copy fails the check and b's copy is kept.
        Dim n = PrepararActualizacion("local", {New With {.nombre = "nuevo.jar", .tipo = "archivo", .ruta = "mods/", .link1 = Path.Combine(src, "a", "nuevo.jar"), .link2 = Path.Combine(src, "b", "nuevo.jar"), .sha1 = Sha1De(Path.Combine(src, "b", "nuevo.jar"))}})
        ' Cleared after PrepararActualizacion so the update does not start from the ProductVersion
        ' it set.
        ValmeLio.AppHelpers.ProductVersion = Nothing
        Actualizar()
        Assert.Equal("bueno", File.ReadAllText(Instancia(n) & "\.minecraft\mods\nuevo.jar"))
        Assert.False(File.Exists(Instancia(n) & "\.minecraft\mods\viejo.jar"))
    End Sub

    ' An https update link goes through ActivateLicenseAsync with the key in updater.jar; refused
    ' as unreachable, the dialog asks for a key, which is refused too: nothing changes.
    <Fact>
    Public Sub ElActualizadorConLicenciaPideUnaClaveQueQuedaRechazada()
        ' descargar is Nothing, so PackJson writes an empty list and the only work is the licensed
        ' update link.
        Dim n = PrepararActualizacion("https://127.0.0.1:1/up.zip", Nothing)
        ' The key the updater sends is read from this file in the instance folder.
        File.WriteAllText(Instancia(n) & "\updater.jar", "clave")
        Dim pedida As String = Nothing
        Programa.AlAbrir = Sub(d)
                               Dim p = DirectCast(d, ValmeLio.FormPassword)
                               pedida = p.LabelEstado.Text
                               p.TextEdit1.Text = "CLAVE-PRUEBA"
                               p.SimpleButton1.PerformClick()
                           End Sub
        Actualizar()
        Assert.Equal("Error al descargar actualizador.", pedida)
        Assert.Equal("DatosFail", ValmeLio.AppHelpers.StatusMessage)
        ' Both checks were refused, so the file borrar lists is still there.
        Assert.True(File.Exists(Instancia(n) & "\.minecraft\mods\viejo.jar"))
    End Sub

    ' ---------------- FormCurse and FormInstantanea ----------------

    <Fact>
    Public Sub AgregarCurseCopiaElPackElegidoEnUnaInstanciaNueva()
        Dim ventana = Programa.Principal()
        ValmeLio.AppHelpers.IsOnline = True
        ' %LOCALAPPDATA% as the start command sets it.
        ValmeLio.Form1.RutaLocal = Programa.Carpeta & "localappdata"
        ' CurseForge's folder: the pack and, under the first part of its path (the drive on
        ' Windows), .minecraft's versions and saves.
        Dim raiz = Fuente()
        ' Pack1 holds the mods to copy; the versions and saves folders sit under .minecraft at the
        ' root.
        Directory.CreateDirectory(Path.Combine(raiz, "Instances", "Pack1", "mods"))
        File.WriteAllText(Path.Combine(raiz, "Instances", "Pack1", "mods", "m.jar"), "m")
        Directory.CreateDirectory(Path.Combine(raiz, ".minecraft", "versions", "forge-47"))
        Directory.CreateDirectory(Path.Combine(raiz, ".minecraft", "versions", "1.20.1"))
        Directory.CreateDirectory(Path.Combine(raiz, ".minecraft", "saves", "mundo"))
        File.WriteAllText(ValmeLio.Form1.RutaLocal & "\CurseForge.json", JsonConvert.SerializeObject({New With {
            .projectID = "Info", .name = "Mi Pack", .gameVersion = "1.20.1", .installPath = raiz & "\Instances\Pack1", .baseModLoader = New With {.name = "forge-47"}}}))
        Dim n = ValmeLio.AppHelpers.FindFreeFolderIndex()
        Try
            Dim f = Formas.FormCurse
            f.Show()
            ' The grid is enabled before its workers finish, so the wait also requires
            ' BackgroundInicio and BackgroundLogos to be idle.
            Assert.True(Programa.Esperar(Function() f.GridControl1.Enabled AndAlso Not f.BackgroundInicio.IsBusy AndAlso Not f.BackgroundLogos.IsBusy))
            Assert.Equal(1, f.TileView1.RowCount)
            Assert.Equal("Mi Pack", f.TileView1.GetRowCellValue(0, f.Column1))

            ' The user clicks the tile, then OK.
            Dim rejilla = f.GridControl1.Controls.OfType(Of DataGridView)().First()
            Dim celda = rejilla.GetCellDisplayRectangle(0, 0, False)
            GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(rejilla, {New MouseEventArgs(MouseButtons.Left, 1, celda.X + 2, celda.Y + 2, 0)})
            Assert.True(f.BotonOk.Enabled)
            ' Keeps the next dialog open until it closes itself, rather than letting the closer
            ' close it at once.
            DejarAbierto()
            f.BotonOk.PerformClick()
            Assert.True(Programa.Esperar(Function() f.IsDisposed OrElse Not f.Visible))
        Finally
            ' Cleared even when an assert fails, so a leftover action cannot catch a later test's
            ' dialog.
            Programa.AlAbrir = Nothing
        End Try

        Assert.Equal("m", File.ReadAllText(Instancia(n) & "\mods\m.jar"))
        Assert.True(Directory.Exists(Instancia(n) & "\.minecraft\versions\forge-47"))
        Assert.True(Directory.Exists(Instancia(n) & "\.minecraft\versions\1.20.1"))
        Assert.True(Directory.Exists(Instancia(n) & "\.minecraft\saves\mundo"))
        Assert.True(File.Exists(Instancia(n) & "\.minecraft\launcher_profiles.json"))
        Assert.True(File.Exists(Instancia(n) & "\Registro.json"))
        ' Name plus " de " plus game version: "Mi Pack" and "1.20.1" give "Mi Pack de 1.20.1".
        Assert.Equal("Mi Pack de 1.20.1", Info(n).Nombre)
        ' The test expects the space in the name to become an underscore in the icon name: "Mi
        ' Pack" gives "Mi_Pack".
        Assert.Equal("Mi_Pack", Info(n).Icono)
        Assert.True(File.Exists(ValmeLio.Form1.UbicacionActualApp & "\images\icon\Mi_Pack.png"))
        Assert.True(ventana.XtraScrollableControl1.Controls("b_p" & n).Visible)
        Assert.Equal("Mi Pack de 1.20.1", ventana.XtraScrollableControl1.Controls("l_p" & n).Text)
    End Sub

    ' The CurseForge API and the default logo, served by address from files the test writes.
    Private Class Servidor
        Implements Net.IWebRequestCreate
        ''' <summary>
        ''' Maps each absolute address to a local file. It is shared and never cleared, so entries
        ''' stay for later tests.
        ''' </summary>
        Public Shared ReadOnly Archivos As New Dictionary(Of String, String)
        Public Function Create(uri As Uri) As Net.WebRequest Implements Net.IWebRequestCreate.Create
            ' Looks up the exact AbsoluteUri and throws KeyNotFoundException for any other
            ' address. The request is then built for the local file path.
            Return Net.WebRequest.Create(New Uri(Archivos(uri.AbsoluteUri)))
        End Function
    End Class

    ' A pack whose API answer has no images gets the default logo, and the next pack's logo stays
    ' on its own tile.
    <Fact>
    Public Sub UnPackSinImagenesDejaElLogoDelSiguienteEnSuFicha()
        Programa.Principal()
        ValmeLio.AppHelpers.IsOnline = True
        ValmeLio.Form1.RutaLocal = Programa.Carpeta & "localappdata"
        Dim raiz = Fuente()
        Dim logo = Path.Combine(raiz, "logo.jpg"), defecto = Path.Combine(raiz, "defecto.png")
        Using b As New Bitmap(4, 4)
            b.Save(logo)
            b.Save(defecto)
        End Using
        File.WriteAllText(Path.Combine(raiz, "1.json"), "{""summary"":""uno"",""attachments"":[]}")
        ' JsonConvert.ToString quotes and escapes the logo's file URI so the JSON stays valid.
        File.WriteAllText(Path.Combine(raiz, "2.json"), "{""summary"":""dos"",""attachments"":[{""thumbnailUrl"":" & JsonConvert.ToString(New Uri(logo).AbsoluteUri) & "}]}")
        Servidor.Archivos("https://api.curseforge.com/v1/mods/1") = Path.Combine(raiz, "1.json")
        Servidor.Archivos("https://api.curseforge.com/v1/mods/2") = Path.Combine(raiz, "2.json")
        Servidor.Archivos("https://tornerix.example/img/gameDefault.png") = defecto
        ' Every request under these prefixes is sent through Servidor, for the rest of the
        ' process.
        Net.WebRequest.RegisterPrefix("https://api.curseforge.com/", New Servidor())
        Net.WebRequest.RegisterPrefix("https://tornerix.example/", New Servidor())
        File.WriteAllText(ValmeLio.Form1.RutaLocal & "\CurseForge.json", JsonConvert.SerializeObject({
            New With {.projectID = "1", .name = "Uno", .gameVersion = "1.20.1", .installPath = raiz, .baseModLoader = New With {.name = "forge-47"}},
            New With {.projectID = "2", .name = "Dos", .gameVersion = "1.20.1", .installPath = raiz, .baseModLoader = New With {.name = "forge-47"}}}))
        Dim f = Formas.FormCurse
        f.Show()
        Try
            Assert.True(Programa.Esperar(Function() f.GridControl1.Enabled AndAlso Not f.BackgroundInicio.IsBusy AndAlso Not f.BackgroundLogos.IsBusy))
            ' Column5 holds the logo file's extension: pack "Uno" has no attachments and gets the
            ' default PNG, while "Dos" keeps its own JPG.
            Assert.Equal(".png", f.TileView1.GetRowCellValue(0, f.Column5))
            Assert.Equal(".jpg", f.TileView1.GetRowCellValue(1, f.Column5))
        Finally
            ' Closed in Finally so the open form does not carry over into the next test.
            f.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Dropping a folder on the instance list copies it into a new slot named as a backup.
    ''' </summary>
    <Fact>
    Public Sub UnaCarpetaSoltadaEnLaVentanaQuedaComoCopiaDeSeguridad()
        Dim ventana = Programa.Principal()
        Dim src = Fuente()
        File.WriteAllText(Path.Combine(src, "options.txt"), "o")
        Dim n = ValmeLio.AppHelpers.FindFreeFolderIndex()
        Programa.Mensajes.Clear()
        ' A file-drop list holding only the source folder, as Explorer gives it.
        Dim datos As New DataObject(DataFormats.FileDrop, New String() {src})
        Try
            DejarAbierto()
            ' The handler is private, so it is invoked through reflection with the list control as
            ' sender.
            GetType(ValmeLio.Form1).GetMethod("XtraScrollableControl1_DragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ventana, {ventana.XtraScrollableControl1, New DragEventArgs(datos, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
        Finally
            Programa.AlAbrir = Nothing
        End Try
        ' The drop must raise neither failure message; Mensajes was cleared, so only this drop's
        ' boxes count.
        Assert.DoesNotContain(Programa.Mensajes, Function(m) m.StartsWith("Hay un fallo") OrElse m.StartsWith("Algo a fallado"))
        Assert.Equal("o", File.ReadAllText(Instancia(n) & "\options.txt"))
        Assert.True(File.Exists(Instancia(n) & "\Registro.json"))
        ' A backup is named after its slot: slot 5 gives "Copia de seguridad 5".
        Assert.Equal("Copia de seguridad " & n, Info(n).Nombre)
        Assert.True(ventana.XtraScrollableControl1.Controls("b_p" & n).Visible)
        Assert.Equal("Copia de seguridad " & n, ventana.XtraScrollableControl1.Controls("l_p" & n).Text)

        ' Dropped text carries no file list: nothing is opened.
        Programa.Llamar(ventana, "XtraScrollableControl1_DragDrop", ventana.XtraScrollableControl1, New DragEventArgs(New DataObject(DataFormats.Text, "texto"), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub
End Class
