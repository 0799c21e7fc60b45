Imports System.Reflection
Imports Newtonsoft.Json
Imports ValmeLio

''' <summary>
''' The self-update and the small dialogs, opened as their callers open them: the updater on local
''' files served under the names it downloads, the release notes, the icon library, the prompt and
''' the delete dialog of the selected instance.
''' </summary>
Public Class DialogosTests

    Private Shared Function Oculto(id As Integer) As String
        Return StringResolver.GetString(id)
    End Function

    Private Shared Function Galeria(f As Form) As DevExpress.XtraBars.Ribbon.Gallery.GalleryControlGallery
        Return CType(f.GetType().GetField("_GalleryControl1", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), DevExpress.XtraBars.Ribbon.GalleryControl).Gallery
    End Function

    ' The program's folder as a path the native image code also understands.
    Private Shared Function Carpeta() As String
        Return Form1.UbicacionActualApp.Replace("\", "/")
    End Function

    Private Shared Function Hash(ruta As String) As String
        Return AppHelpers.ComputeDefaultFileHash(ruta)
    End Function

    ' Serves the launcher and the updater (a zip holding Updater.dll) in two local "links".
    Private Shared Sub Servir(updaterBueno1 As Boolean, updaterBueno2 As Boolean)
        Dim srv As String = Carpeta() & "srv"
        For Each n In {"", "1", "2"}
            If Directory.Exists(srv & n) Then Directory.Delete(srv & n, True)
            Directory.CreateDirectory(srv & n)
            File.WriteAllText(srv & n & "/RensaVel_Deluxe.PRO.exe", "nuevo programa")
        Next
        Using zip As New Ionic.Zip.ZipFile()
            zip.AddEntry("Updater.dll", "actualizador")
            zip.Save(srv & "/Updater.zip")
        End Using
        File.Copy(srv & "/Updater.zip", srv & "1/Updater.exe")
        File.Copy(srv & "/Updater.zip", srv & "2/Updater.exe")
        If Not updaterBueno1 Then File.WriteAllText(srv & "1/Updater.exe", "roto")
        If Not updaterBueno2 Then File.WriteAllText(srv & "2/Updater.exe", "roto")
        Form1.UpdaterSha1 = Hash(srv & "/Updater.zip")
        Form1.UpdaterLink1 = srv & "1/Updater.exe"
        Form1.UpdaterLink2 = srv & "2/Updater.exe"
        Form1.MMsha1 = Hash(srv & "1/RensaVel_Deluxe.PRO.exe")
        Form1.MMlink1 = srv & "1/RensaVel_Deluxe.PRO.exe"
        Form1.MMlink2 = srv & "2/RensaVel_Deluxe.PRO.exe"
        If Directory.Exists(Carpeta() & "Updater") Then Directory.Delete(Carpeta() & "Updater", True)
    End Sub

    ' Shows the updater as the update check does and waits until it closes itself.
    Private Shared Sub Actualizar()
        AppHelpers.IsOnline = True
        Dim f = ValmeLio.My.MyProject.Forms.FormUpdater
        f.Show()
        Assert.True(Programa.Esperar(Function() f.IsDisposed, 60))
    End Sub

    <Fact>
    Public Sub ActualizadorDescargaCompruebaReintentaUnaVezYDescomprime()
        Programa.Principal()
        Dim carpeta As String = DialogosTests.Carpeta() & "Updater/"

        ' The first link gives a broken updater: the second link is tried once and passes.
        Servir(False, True)
        Programa.Mensajes.Clear()
        Actualizar()
        Assert.Equal(Form1.UpdaterSha1, Hash(carpeta & "Updater.exe"))
        Assert.Equal(Form1.MMsha1, Hash(carpeta & "RensaVel_Deluxe.PRO.exe"))
        Assert.StartsWith("_updating=true _ubicación=" & Form1.UbicacionActualApp & " _exeName=", File.ReadAllText(carpeta & "Updater.txt"))
        Assert.Equal("actualizador", File.ReadAllText(carpeta & "Updater.dll"))
        Assert.DoesNotContain(Programa.Mensajes, Function(m) m.StartsWith("Atención: OK"))

        ' Both links broken: after the one retry it gives up with its message and starts nothing.
        Servir(False, False)
        Programa.Mensajes.Clear()
        Actualizar()
        Assert.Contains(Programa.Mensajes, Function(m) m.StartsWith("Atención: OK"))
        Assert.False(File.Exists(carpeta & "Updater.txt"))
    End Sub

    <Fact>
    Public Sub NotasPreseleccionanLaVersionQueCorre()
        Programa.Principal()
        Dim visto As String = Nothing
        Programa.AlAbrir = Sub(d)
                               Dim notas = CType(d, FormChangelog)
                               visto = CStr(notas.ComboBox3.SelectedItem) & "|" & (notas.LabelControl9.Text.Trim().Length > 0).ToString
                               notas.Close()
                           End Sub
        Try
            ' As the main window opens it after an update.
            ValmeLio.My.MyProject.Forms.FormChangelog.ShowDialog()
        Finally
            Programa.AlAbrir = Nothing
        End Try
        Assert.Equal("7.2.8 (last version)|True", visto)
    End Sub

    ' Imports the file through the dialog's "Import Icon" as the user does: the file dialog is left
    ' open until it has listed the folder, then "Open".
    Private Shared Sub Importar(f As FormIconUniversal, archivo As String)
        f.OpenFileDialog1.FileName = archivo
        Dim cerrador = CType(GetType(Programa).GetField("Cerrador", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing), System.Windows.Forms.Timer)
        cerrador.Stop()
        Dim abrir As New System.Windows.Forms.Timer With {.Interval = 1500}
        AddHandler abrir.Tick, Sub()
                                   abrir.Stop()
                                   For Each v In Application.OpenForms.Cast(Of Form)().ToList()
                                       Dim boton = v.Controls.OfType(Of Button)().FirstOrDefault(Function(x) x.Text = "Open")
                                       If v.Modal AndAlso boton IsNot Nothing Then boton.PerformClick()
                                   Next
                               End Sub
        abrir.Start()
        Try
            Llamar(f, "FileDialog_Click", f.fileDialog, EventArgs.Empty)
        Finally
            abrir.Dispose()
            cerrador.Start()
        End Try
    End Sub

    Private Shared Sub Elegir(f As FormIconUniversal, nombre As String)
        Dim item = Galeria(f).Groups(0).Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem)().First(Function(x) x.Caption = nombre)
        Llamar(Galeria(f), "RaiseItemClick", New DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs(Galeria(f), item))
    End Sub

    <Fact>
    Public Sub IconosImportaBorraElElegidoYNoElOriginal()
        Programa.Principal()
        Dim biblioteca As String = Carpeta() & "images/icon"
        Directory.CreateDirectory(biblioteca)
        Using b As New Bitmap(8, 8)
            b.Save(biblioteca & "/borrable.png", Imaging.ImageFormat.Png)
            b.Save(Carpeta() & "mio.png", Imaging.ImageFormat.Png)
        End Using
        Dim original As String = Carpeta() & "mio.png"
        Dim f = ValmeLio.My.MyProject.Forms.FormIconUniversal
        f.Show()
        Try
            ' An icon clicked, then an import: the copy in the library is what the caller gets.
            Elegir(f, "borrable")
            Dim antes = Directory.GetFiles(biblioteca).Length
            Importar(f, original)
            Assert.Equal(antes + 1, Directory.GetFiles(biblioteca).Length)
            Dim copia As String = Form1.rutaicono
            Assert.StartsWith(biblioteca, copia.Replace("\", "/").Replace("//", "/"))
            Assert.Equal(Path.GetFileNameWithoutExtension(copia), Form1.nombreicono)
            Assert.Equal(antes + 1, Galeria(f).Groups(0).Items.Count)

            ' Remove now deletes that copy, never the user's own file.
            Programa.Respuesta = DialogResult.Yes
            f.Button3.PerformClick()
            Assert.True(File.Exists(original))
            Assert.False(File.Exists(copia))
            Assert.True(File.Exists(biblioteca & "/borrable.png"))

            ' Remove deletes the icon clicked in the gallery.
            Elegir(f, "borrable")
            f.Button3.PerformClick()
            Assert.False(File.Exists(biblioteca & "/borrable.png"))
            Assert.DoesNotContain(Galeria(f).Groups(0).Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem)(), Function(x) x.Caption = "borrable")

            ' Accept right after an import gives the caller the imported copy.
            Importar(f, original)
            copia = Form1.rutaicono
            f.Ok.PerformClick()
            Assert.True(f.IsDisposed)
            Assert.Equal(copia, Form1.rutaicono)
            Assert.True(File.Exists(copia))
        Finally
            Programa.Respuesta = DialogResult.OK
            If Not f.IsDisposed Then f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ClaveDevuelveLoEscritoONadaSiSeCierra()
        Programa.Principal()
        Dim mostrado As String = Nothing
        AppHelpers.AuthorizedEmail = "CurseForgeLoad"
        Try
            Programa.AlAbrir = Sub(d)
                                   Dim clave = CType(d, FormPassword)
                                   mostrado = clave.LabelEstado.Text
                                   clave.TextEdit1.Text = "mi-clave"
                                   clave.SimpleButton1.PerformClick()
                               End Sub
            ValmeLio.My.MyProject.Forms.FormPassword.ShowDialog()
            Assert.Equal("CurseForgeLoad", mostrado)
            Assert.Equal("mi-clave", AppHelpers.ResponseType)

            ' Closed without the button: the caller reads Nothing.
            Programa.AlAbrir = Sub(d) d.Close()
            ValmeLio.My.MyProject.Forms.FormPassword.ShowDialog()
            Assert.Null(AppHelpers.ResponseType)
        Finally
            Programa.AlAbrir = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub BorrarQuitaLasCarpetasDeLaSeleccionYRefresca()
        Dim ventana = Programa.Principal()
        Dim n As Integer = 31
        Dim inst As String = Form1.UbicacionActualApp & Oculto(1216401877) & n
        Dim datos As String = Form1.UbicacionActualApp & Oculto(1216400024) & n
        Directory.CreateDirectory(inst & "\.minecraft")
        Directory.CreateDirectory(datos)
        File.WriteAllText(datos & Oculto(1216399603), JsonConvert.SerializeObject(New ViewModelFactory.ClassInfoInsta With {.Nombre = "Borrable", .Icono = "iconoborrar", .Tipo = "Vanilla"}))
        Directory.CreateDirectory(Carpeta() & "images/icon")
        Using b As New Bitmap(8, 8)
            b.Save(Carpeta() & "images/icon/iconoborrar.png", Imaging.ImageFormat.Png)
        End Using
        Assert.True(Programa.Esperar(Function() Not ventana.BackgroundWorker1.IsBusy))
        ' Its icon is shown, as a creator that finishes shows it.
        ventana.XtraScrollableControl1.Controls("b_p" & n).Visible = True
        Form1.NumeroBotonSeleccionado = n
        Form1.InstanciaSelec = inst
        Form1.InstanciaSelecSystem = datos

        Dim comp6 = Form1.Comportamiento(6), comp8 = Form1.Comportamiento(8)
        Dim nombre As String = Nothing
        Try
            ' "Show a message on delete" on, "close after delete" off.
            Form1.Comportamiento(8) = Oculto(1216399843)
            Form1.Comportamiento(6) = Oculto(1216385877)
            Programa.Mensajes.Clear()
            ' The dialog stays open (not closed by the test) while it deletes.
            Dim abierto As Action(Of Form) = Nothing
            abierto = Sub(d) Programa.AlAbrir = abierto
            Programa.AlAbrir = Sub(d)
                                   Dim borrar = CType(d, FormBorrar)
                                   nombre = borrar.LabelControl1.Text
                                   Programa.AlAbrir = abierto
                                   borrar.Ok.PerformClick()
                               End Sub
            Llamar(ventana, "Borrar11_Click", ventana.borrar11, EventArgs.Empty)
        Finally
            Programa.AlAbrir = Nothing
            Form1.Comportamiento(6) = comp6
            Form1.Comportamiento(8) = comp8
        End Try
        Assert.Equal("Borrable", nombre)
        Assert.False(Directory.Exists(inst))
        Assert.False(Directory.Exists(datos))
        ' The success message, under the dialog's own caption.
        Assert.StartsWith("Borrar Instancia: OK", Assert.Single(Programa.Mensajes))
        Assert.True(Programa.Esperar(Function() Not ventana.BackgroundWorker1.IsBusy AndAlso Not ventana.XtraScrollableControl1.Controls("b_p" & n).Visible))
    End Sub

End Class
