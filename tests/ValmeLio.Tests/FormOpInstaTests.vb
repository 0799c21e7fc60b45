Imports System.Reflection
Imports Newtonsoft.Json
Imports ValmeLio

''' <summary>
''' The instance editor as the main window opens it: an instance folder in the slot layout the main
''' window selects, the selection set as a click on icon N sets it, then FormOpInsta on a tab.
''' </summary>
Public Class FormOpInstaTests
    Implements IDisposable

    ' The slots a test made: freed after it, as the install tests need free slots within the 20.
    Private Shared ReadOnly Hechas As New List(Of String)

    ''' <summary>
    ''' Runs after each test, because xUnit makes a new instance of the class per test and disposes
    ''' it afterwards. Hechas is shared, so it holds only the slots made since the last Dispose.
    ''' Clearing it stops the next Dispose from visiting the same folders again.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each dir As String In Hechas
            ' The check is needed because a test can remove its own slot first: the move test
            ' leaves slot 15 empty by moving it to 16.
            If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Next
        Hechas.Clear()
    End Sub

    ''' <summary>
    ''' A shorthand for StringResolver.GetString. It supplies the folder parts, file names and grid
    ''' column names that the tests build their paths and lookups from.
    ''' </summary>
    Private Shared Function Oculto(id As Integer) As String
        Return StringResolver.GetString(id)
    End Function

    ' Makes the instance of slot n (game files, name file, one icon in the library) and selects it.
    Private Shared Function CrearInstancia(n As Integer) As String
        ' Both folders of slot n are built the same way, as the app folder, a resolved part and
        ' the number. For n = 13 they end in "13", and the instance folder and data folder differ
        ' only in the resolved part.
        Dim app As String = Form1.UbicacionActualApp
        Dim inst As String = app & Oculto(1216401877) & n
        Dim datos As String = app & Oculto(1216400024) & n
        For Each dir As String In {inst, datos}
            ' Leftovers from an earlier run are removed first, so counts such as the two profiles
            ' asserted later start from exactly what this method writes.
            If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Next
        ' The folders are recorded before anything is created, so Dispose removes them even if a
        ' later step of the test throws.
        Hechas.AddRange({inst, datos})
        Directory.CreateDirectory(inst & "\.minecraft\mods")
        Directory.CreateDirectory(datos)
        ' Two icons go into the library, so the rename test has a second one, "icono2", to switch
        ' to.
        Directory.CreateDirectory(app & "\images\icon")
        For Each icono In {"icono1", "icono2"}
            GuardarPng(app & "\images\icon\" & icono & ".png")
        Next
        ' The name, icon and type written here are the values the tests later read back from the
        ' editor or from the file after saving.
        File.WriteAllText(datos & Oculto(1216399603), JsonConvert.SerializeObject(New ViewModelFactory.ClassInfoInsta With {.Nombre = "Mundo", .Icono = "icono1", .Tipo = "Vanilla"}))
        ' Two profiles under the keys p1 and p2. The profile test expects two rows and then
        ' deletes p1.
        File.WriteAllText(inst & "\launcher_profiles.json", "{""profiles"":{""p1"":{""name"":""Uno"",""lastVersionId"":""1.19""},""p2"":{""name"":""Dos"",""lastVersionId"":""1.20""}}}")
        ' These three shared fields must be set before AbrirGestion, because the editor opens on
        ' whatever selection they hold.
        Form1.NumeroBotonSeleccionado = n
        Form1.InstanciaSelec = inst
        Form1.InstanciaSelecSystem = datos
        Return inst
    End Function

    ''' <summary>
    ''' Writes a real 16×9 PNG, so the icon gallery and the screenshot viewer get a file they can
    ''' decode. The bitmap is encoded into memory and the bytes are then written in one call; Using
    ''' disposes both the bitmap and the stream.
    ''' </summary>
    Private Shared Sub GuardarPng(ruta As String)
        Using b As New Bitmap(16, 9), datos As New MemoryStream()
            b.Save(datos, Imaging.ImageFormat.Png)
            File.WriteAllBytes(ruta, datos.ToArray())
        End Using
    End Sub

    ' Opens the editor on a tab as the main window's menu items do, but without blocking.
    Private Shared Function AbrirGestion(modo As Integer) As FormOpInsta
        ' The mode picks the tab the editor opens on. Tests use 1 for the general tab, 3 where the
        ' developer switch or mods are driven, and 4 for worlds.
        Form1.InstanciaModifi = modo
        ' My.Forms returns the default instance and makes a new one only after the old one is
        ' disposed. Each test therefore needs the form closed at the end.
        Dim f = ValmeLio.My.MyProject.Forms.FormOpInsta
        ' Show rather than ShowDialog, so the test thread keeps going and can drive the form.
        f.Show()
        ' The three loaders must be idle before the form is returned, so every test starts on a
        ' fully read editor.
        Assert.True(Programa.Esperar(Function() Not f.BackgroundWorker1.IsBusy AndAlso Not f.BgCargaMods.IsBusy AndAlso Not f.BackgroundWorker2.IsBusy))
        Return f
    End Function

    Private Shared Sub Cerrar(f As FormOpInsta)
        ' Yes answers any unsaved-changes question raised by Close, so the form really closes. OK
        ' is put back afterwards so later steps don't inherit the Yes.
        Programa.Respuesta = DialogResult.Yes
        ' Some tests have already closed the form themselves (Ok pressed, instance moved), so
        ' Close runs only while it is still alive.
        If Not f.IsDisposed Then f.Close()
        Programa.Respuesta = DialogResult.OK
    End Sub

    Private Shared Function Galeria(f As Form) As DevExpress.XtraBars.Ribbon.GalleryControl
        ' The gallery is read from the non-public instance field "_GalleryControl1". Any form
        ' passed in, here FormOpInsta and FormIconUniversal, must declare that field; otherwise
        ' GetField returns Nothing and GetValue throws.
        Return CType(f.GetType().GetField("_GalleryControl1", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), DevExpress.XtraBars.Ribbon.GalleryControl)
    End Function

    ' A mouse click on row fila of a grid, where the user sees it.
    Private Shared Sub ClicFila(grid As Control, fila As Integer)
        ' Clicks go to the first DataGridView inside the grid control, not to the grid control
        ' itself.
        Dim tabla = grid.Controls.OfType(Of DataGridView)().First()
        ' DoEvents lets pending layout run first, so the row rectangle reflects where the row is
        ' drawn now.
        Application.DoEvents()
        ' The click lands in the middle of the row's visible rectangle. For X=0, Y=22, Width=300,
        ' Height=22 it goes to (150, 33), using integer division.
        Dim r = tabla.GetRowDisplayRectangle(fila, False)
        ' Raising OnMouseClick sends the click through the control's own click handling, so the
        ' row gets selected and the buttons update as they would for a user.
        Llamar(tabla, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0))
    End Sub

    ' A click on a tab or button of the backstage menu.
    Private Shared Sub Pulsar(f As FormOpInsta, item As DevExpress.XtraBars.Ribbon.BackstageViewItemBase)
        ' The item goes through the backstage control's own button-click path, the same one a
        ' mouse press on a tab or button takes.
        Llamar(f.BackstageViewControl1, "OnItemButtonClick", item)
    End Sub

    ''' <summary>
    ''' Scans the rows in order and returns the first whose cell text equals valor, or -1 when none
    ''' does. Convert.ToString turns an empty cell into "". Tests use "&gt;= 0" on the result as the
    ''' presence check.
    ''' </summary>
    Private Shared Function Fila(vista As DevExpress.XtraGrid.Views.Base.ColumnView, columna As Object, valor As String) As Integer
        For i = 0 To vista.RowCount - 1
            If Convert.ToString(vista.GetRowCellValue(i, columna)) = valor Then Return i
        Next
        Return -1
    End Function

    <Fact>
    Public Sub MuestraLaInstanciaYGestionaSusPerfiles()
        ' The main window must exist before an instance is made, because the editor and the cards
        ' are tied to it.
        Programa.Principal()
        Dim inst = CrearInstancia(13)
        ' The creation text is shared state, and the editor shows it unchanged in LabelCreacion.
        Form1.InstaCreado = "ayer"
        Dim f = AbrirGestion(1)
        Try
            ' Esperar must report both the name from the name file and the two profiles from
            ' launcher_profiles.json.
            Assert.True(Programa.Esperar(Function() f.TextBox1.Text = "Mundo" AndAlso f.GridView2.RowCount = 2))
            Assert.Equal("ayer", f.LabelCreacion.Text)
            ' Opening the editor copies the instance's icon name into Form1.nombreicono.
            Assert.Equal("icono1", Form1.nombreicono)

            ' Delete the first profile: the row click names it by its key.
            Programa.Respuesta = DialogResult.Yes
            ' Row 0 is the first profile. The delete button enables only after this click, as the
            ' next assert checks.
            ClicFila(f.GridControl2, 0)
            Assert.True(f.BotonBorrarPerfil.Enabled)
            f.BotonBorrarPerfil.PerformClick()
            Assert.True(Programa.Esperar(Function() f.GridView2.RowCount = 1))
            ' The key p1 is gone from the file on disk, not only from the grid.
            Assert.DoesNotContain("p1", File.ReadAllText(inst & "\launcher_profiles.json"))

            ' Reset: one profile per installed version, read back into the grid.
            Directory.CreateDirectory(inst & "\versions\1.20.1")
            ' RamMax gets a value only when no earlier test set one, so a value already in place
            ' stands.
            If Form1.RamMax Is Nothing Then Form1.RamMax = "2g"
            f.BotonRestablecePerfiles.PerformClick()
            ' With one installed version folder, 1.20.1, the reset leaves exactly one profile, and
            ' its name column reads that version.
            Assert.True(Programa.Esperar(Function() f.GridView2.RowCount = 1 AndAlso Convert.ToString(f.GridView2.GetRowCellValue(0, Oculto(1216359673))) = "1.20.1"))
        Finally
            ' Closing in Finally keeps the default instance from staying open into the next test
            ' when an assert fails.
            Cerrar(f)
        End Try
    End Sub

    <Fact>
    Public Sub RenombraCambiaElIconoYGuarda()
        ' The main window is kept so its card for slot 14 can be checked after saving.
        Dim ventana = Programa.Principal()
        CrearInstancia(14)
        Dim f = AbrirGestion(1)
        Try
            Assert.True(Programa.Esperar(Function() f.TextBox1.Text = "Mundo"))
            ' The icon dialog: pick "icono2" in its gallery and accept.
            Programa.AlAbrir = Sub(d)
                                   ' The hook receives the dialog when it opens; here it is the
                                   ' icon picker.
                                   Dim iconos = CType(d, FormIconUniversal)
                                   ' The caption matches the file name "icono2" from the icon
                                   ' library written by CrearInstancia.
                                   Dim item = Galeria(iconos).Gallery.Groups(0).Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem)().First(Function(x) x.Caption = "icono2")
                                   ' Raising the gallery's item click picks the icon the way a
                                   ' user click does, before Ok accepts it.
                                   Llamar(Galeria(iconos).Gallery, "RaiseItemClick", New DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs(Galeria(iconos).Gallery, item))
                                   iconos.Ok.PerformClick()
                               End Sub
            ' Clicking the preview image is what opens the icon dialog, and with it the hook
            ' above.
            Llamar(f.ImageDemo, "OnClick", EventArgs.Empty)
            ' The choice is held in Form1.nombreicono until the editor saves.
            Assert.Equal("icono2", Form1.nombreicono)
            ' Changing the name is what makes the editor count as having unsaved changes.
            f.TextBox1.Text = "Nuevo"

            ' Closing with unsaved changes asks first; No keeps the editor open.
            Programa.Respuesta = DialogResult.No
            f.Close()
            Assert.False(f.IsDisposed)
            Assert.True(f.Visible)

            ' The backstage Ok saves the name and icon and then closes the editor.
            Pulsar(f, f.BackstageViewOk)
            Assert.True(f.IsDisposed)
            ' The name file is read back from the shared data folder path; Tipo must survive the
            ' save unchanged.
            Dim info = JsonConvert.DeserializeObject(Of ViewModelFactory.ClassInfoInsta)(File.ReadAllText(Form1.InstanciaSelecSystem & Oculto(1216399603)))
            Assert.Equal("Nuevo", info.Nombre)
            Assert.Equal("icono2", info.Icono)
            Assert.Equal("Vanilla", info.Tipo)
            ' Cards are found by names made from the slot number, "l_p14" for the label and
            ' "b_p14" for the button, whose Tag holds the icon path.
            Assert.Equal("Nuevo", ventana.XtraScrollableControl1.Controls("l_p14").Text)
            Assert.EndsWith("icono2.png", CStr(ventana.XtraScrollableControl1.Controls("b_p14").Tag))
        Finally
            ' Cleared so a later dialog is not answered by this hook.
            Programa.AlAbrir = Nothing
            Cerrar(f)
        End Try
    End Sub

    <Fact>
    Public Sub ModoDesarrolladorSeGuardaEnLasFechas()
        Programa.Principal()
        Dim inst = CrearInstancia(18)
        ' Starting from False makes the first click switch developer mode on and the second switch
        ' it off.
        Form1.InstaDev = False
        Dim f = AbrirGestion(3)
        Try
            ' Yes answers the confirmation that the switch asks for.
            Programa.Respuesta = DialogResult.Yes
            f.BotonDev.PerformClick()
            ' The dates file exists only once the background write has finished.
            Assert.True(Programa.Esperar(Function() Not f.BackgroundDev.IsBusy AndAlso File.Exists(inst & Oculto(1216413031))))
            Assert.True(JsonConvert.DeserializeObject(Of ViewModelFactory.DatosInstancia)(File.ReadAllText(inst & Oculto(1216413031))).developer)
            ' The button has to be enabled again before the second click can register.
            Assert.True(Programa.Esperar(Function() f.BotonDev.Enabled))
            f.BotonDev.PerformClick()
            Assert.True(Programa.Esperar(Function() Not f.BackgroundDev.IsBusy AndAlso Not JsonConvert.DeserializeObject(Of ViewModelFactory.DatosInstancia)(File.ReadAllText(inst & Oculto(1216413031))).developer))
            ' BackgroundWorker2 must also be idle before Finally closes the form.
            Assert.True(Programa.Esperar(Function() f.BotonDev.Enabled AndAlso Not f.BackgroundWorker2.IsBusy))
        Finally
            ' InstaDev is shared, so it is put back for other tests whatever happened here.
            Form1.InstaDev = False
            Cerrar(f)
        End Try
    End Sub

    <Fact>
    Public Sub MueveLaInstanciaAUnEspacioLibre()
        Dim ventana = Programa.Principal()
        Dim inst = CrearInstancia(15)
        ' The target is slot 16, built the same way as the slot folders. It is not in Hechas, so
        ' this test deletes it itself in Finally.
        Dim destino = Form1.UbicacionActualApp & Oculto(1216401877) & 16
        Dim datosDestino = Form1.UbicacionActualApp & Oculto(1216400024) & 16
        For Each dir As String In {destino, datosDestino}
            ' Clearing slot 16 first guarantees that it counts as free.
            If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Next
        Dim f = AbrirGestion(1)
        Try
            Assert.True(Programa.Esperar(Function() f.ComboNumeroMover.Enabled))
            ' The combo items are read as slot numbers: 16 must be among them, and the editor's
            ' own slot 15 must not.
            Dim libres = f.ComboNumeroMover.Properties.Items.Cast(Of Object)().Select(Function(x) CInt(x)).ToList()
            Assert.Contains(16, libres)
            Assert.DoesNotContain(15, libres)
            ' Offline the licence leaves 20 slots: nothing above them is offered.
            Assert.True(libres.Max() <= Form1.Total)
            ' The main window's worker must be idle before the move starts.
            Assert.True(Programa.Esperar(Function() Not ventana.BackgroundWorker1.IsBusy))

            Programa.Respuesta = DialogResult.Yes
            ' Choosing a slot starts the move directly, with no button. The question it asks is
            ' answered Yes, and the editor disposes once the move is done.
            f.ComboNumeroMover.SelectedItem = 16
            Assert.True(Programa.Esperar(Function() f.IsDisposed))
            Assert.True(Directory.Exists(destino & "\.minecraft\mods"))
            Assert.True(Directory.Exists(datosDestino))
            Assert.False(Directory.Exists(inst))
            ' Both the instance folder and the data folder of slot 15 must be gone.
            Assert.False(Directory.Exists(Form1.UbicacionActualApp & Oculto(1216400024) & 15))
        Finally
            Cerrar(f)
            ' The main window's worker is allowed to finish before slot 16 is deleted.
            Programa.Esperar(Function() Not ventana.BackgroundWorker1.IsBusy)
            For Each dir As String In {destino, datosDestino}
                If Directory.Exists(dir) Then Directory.Delete(dir, True)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub ListaBorraEInstalaCargadores()
        Programa.Principal()
        Dim inst = CrearInstancia(17)
        ' A single loader folder gives the loader list exactly one row, named after that folder.
        Directory.CreateDirectory(inst & "\.minecraft\LoaderVersions\forge-1")
        Dim f = AbrirGestion(1)
        Dim nombre = Oculto(1216359673)
        Try
            ' This tab is what starts the loader list read on BackgroundWorker10.
            Pulsar(f, f.BackstageViewTabItem2)
            Assert.True(Programa.Esperar(Function() Not f.BackgroundWorker10.IsBusy AndAlso f.GridView3.RowCount = 1 AndAlso Convert.ToString(f.GridView3.GetRowCellValue(0, nombre)) = "forge-1"))
            ClicFila(f.GridControl5, 0)
            Assert.True(f.BotonDelForge.Enabled)
            f.BotonDelForge.PerformClick()
            ' With no loader folders left, the single row shows the placeholder "No_Info_Load".
            Assert.True(Programa.Esperar(Function() Not f.BackgroundWorker10.IsBusy AndAlso Convert.ToString(f.GridView3.GetRowCellValue(0, nombre)) = "No_Info_Load"))
            Assert.False(Directory.Exists(inst & "\.minecraft\LoaderVersions\forge-1"))

            ' The installer reports a finished install through ForgeResult; the list is read again.
            Directory.CreateDirectory(inst & "\.minecraft\LoaderVersions\fabric-1")
            ' The hook plays the installer: it reports success through the shared ForgeResult and
            ' closes, and the list is then expected to show fabric-1.
            Programa.AlAbrir = Sub(d)
                                   FormOpInsta.ForgeResult = True
                                   d.Close()
                               End Sub
            f.BotonInstallForge.PerformClick()
            Assert.True(Programa.Esperar(Function() Not f.BackgroundWorker10.IsBusy AndAlso Convert.ToString(f.GridView3.GetRowCellValue(0, nombre)) = "fabric-1"))
        Finally
            Programa.AlAbrir = Nothing
            ' ForgeResult is shared, so it is reset for the other tests.
            FormOpInsta.ForgeResult = False
            Cerrar(f)
        End Try
    End Sub

    <Fact>
    Public Sub GestionaLosModsDeUnaCarpeta()
        Programa.Principal()
        Dim inst = CrearInstancia(19)
        Dim mods = inst & "\.minecraft\mods\"
        ' One enabled mod and one whose name ends in ".disable". The list and the count must
        ' include both.
        File.WriteAllText(mods & "a.jar", "a")
        File.WriteAllText(mods & "b.jar.disable", "b")
        Dim f = AbrirGestion(3)
        Dim nombre = Oculto(1216359673)
        Try
            ' Another folder picked while the list is still read: the last pick is listed.
            Dim indiceMods = f.ComboModsCarpeta.Properties.Items.Cast(Of Object)().ToList().FindIndex(Function(x) x.ToString() = "mods")
            f.ComboModsCarpeta.SelectedIndex = indiceMods
            f.ComboModsCarpeta.SelectedIndex = 0
            f.ComboModsCarpeta.SelectedIndex = indiceMods
            Assert.True(Programa.Esperar(Function() Not f.BackgroundWorker2.IsBusy AndAlso f.GridView1.RowCount = 2 AndAlso f.LabelModsCount.Text = "2"))

            ' Disable a.jar, enable b: the names keep ".jar".
            ClicFila(f.GridControl1, Fila(f.GridView1, nombre, "a.jar"))
            ' Disabling renames a.jar to a.jar.disable; enabling b.jar.disable below strips the
            ' suffix, giving b.jar.
            f.BotonDesMod.PerformClick()
            Assert.True(File.Exists(mods & "a.jar.disable"))
            ClicFila(f.GridControl1, Fila(f.GridView1, nombre, "b.jar.disable"))
            f.BotonActMod.PerformClick()
            Assert.True(File.Exists(mods & "b.jar"))
            Assert.True(Fila(f.GridView1, nombre, "b.jar") >= 0)

            ' Delete b.jar, after the question.
            Programa.Respuesta = DialogResult.Yes
            ClicFila(f.GridControl1, Fila(f.GridView1, nombre, "b.jar"))
            f.BotonDelMod.PerformClick()
            ' Deleting re-reads the list on BackgroundWorker2, leaving one row.
            Assert.True(Programa.Esperar(Function() Not f.BackgroundWorker2.IsBusy AndAlso f.GridView1.RowCount = 1))
            Assert.False(File.Exists(mods & "b.jar"))

            ' Dropping a file copies it into the folder and the list is read again.
            Dim suelto = Path.Combine(Path.GetTempPath(), "op_c.jar")
            File.WriteAllText(suelto, "c")
            ' A file-drop payload holding the one temporary file path, as Explorer would supply
            ' it.
            Dim datos As New DataObject(DataFormats.FileDrop, New String() {suelto})
            ' OnDragDrop is raised on the inner DataGridView with Copy allowed and chosen, with
            ' key state and coordinates at 0.
            Llamar(f.GridControl1.Controls.OfType(Of DataGridView)().First(), "OnDragDrop", New DragEventArgs(datos, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
            ' The copy runs on BackgroundWorker11 and the re-read on BackgroundWorker2; afterwards
            ' the list holds a.jar.disable and op_c.jar.
            Assert.True(Programa.Esperar(Function() File.Exists(mods & "op_c.jar") AndAlso Not f.BackgroundWorker11.IsBusy AndAlso Not f.BackgroundWorker2.IsBusy AndAlso f.GridView1.RowCount = 2))

            ' The mod search: what it installed shows when it closes.
            Programa.AlAbrir = Sub(d)
                                   File.WriteAllText(mods & "d.jar", "d")
                                   d.Close()
                               End Sub
            ' The mod browser opens as a dialog: one another test left open is closed first.
            If ValmeLio.My.MyProject.Forms.FormModManager.Visible Then ValmeLio.My.MyProject.Forms.FormModManager.Close()
            f.BotonManager.PerformClick()
            ' The limit of 40 passed to Esperar gives the browser round trip more room than the
            ' default.
            Assert.True(Programa.Esperar(Function() Not f.BackgroundWorker2.IsBusy AndAlso Fila(f.GridView1, nombre, "d.jar") >= 0, 40))
        Finally
            Programa.AlAbrir = Nothing
            Cerrar(f)
        End Try
    End Sub

    <Fact>
    Public Sub CopiaComprimeYBorraMundos()
        Programa.Principal()
        Dim inst = CrearInstancia(12)
        ' The worlds folder of the instance, with one world holding a level.dat.
        Dim saves = inst & Oculto(1216474194)
        Directory.CreateDirectory(Path.Combine(saves, "World1"))
        File.WriteAllText(Path.Combine(Path.Combine(saves, "World1"), "level.dat"), "x")
        ' Mode 4 opens the editor on the worlds side.
        Dim f = AbrirGestion(4)
        Dim mundo = Path.Combine(saves, "World1")
        Try
            ' The tab pressed again while its worlds are still read.
            Pulsar(f, f.BackstageViewTabItem4)
            Pulsar(f, f.BackstageViewTabItem4)
            Assert.True(Programa.Esperar(Function() Not f.BackgroundWorker5.IsBusy AndAlso f.TileView1.RowCount = 1 AndAlso Convert.ToString(f.TileView1.GetRowCellValue(0, f.Column1)) = "World1"))
            ' The selection is made again before each action, because copy and delete re-read the
            ' tiles.
            Dim elegir = Sub()
                             ClicFila(f.GridControl3, Fila(f.TileView1, f.Column1, "World1"))
                             Assert.True(f.BotonCopiarCarpeta.Enabled)
                         End Sub
            elegir()
            f.BotonCopiarCarpeta.PerformClick()
            Assert.True(Programa.Esperar(Function() Not f.BackgroundWorker6.IsBusy AndAlso Not f.BackgroundWorker5.IsBusy AndAlso f.TileView1.RowCount = 2))
            ' The copy is named after the original, a resolved part and "1", and holds the
            ' level.dat.
            Assert.True(File.Exists(Path.Combine(saves, "World1" & Oculto(1216474069) & "1") & "\level.dat"))

            elegir()
            f.BotonComprimirCarpeta.PerformClick()
            ' Compressing writes a file next to the world, named after it plus a resolved suffix,
            ' on BackgroundWorker8.
            Assert.True(Programa.Esperar(Function() Not f.BackgroundWorker8.IsBusy AndAlso File.Exists(Path.Combine(saves, "World1" & Oculto(1216473753)))))

            elegir()
            f.BotonEliminarCarpeta.PerformClick()
            ' After delete and re-read, only the copy remains.
            Assert.True(Programa.Esperar(Function() Not f.BackgroundWorker7.IsBusy AndAlso Not f.BackgroundWorker5.IsBusy AndAlso f.TileView1.RowCount = 1))
            Assert.False(Directory.Exists(mundo))
        Finally
            Cerrar(f)
        End Try
    End Sub

    <Fact>
    Public Sub ListaYBorraPaquetesDeRecursos()
        Programa.Principal()
        Dim inst = CrearInstancia(11)
        ' PackA has no data file, while PackB gets a data file that is not valid JSON.
        Dim paquete = Path.Combine(inst & Oculto(1216473485), "PackA")
        Directory.CreateDirectory(paquete)
        ' A second pack whose data file does not read as a pack.
        Directory.CreateDirectory(Path.Combine(inst & Oculto(1216473485), "PackB"))
        ' The path of PackB's data file is assembled from resolved parts around the folder name.
        File.WriteAllText(inst & Oculto(1216473485) & Oculto(1216403910) & "PackB" & Oculto(1216473615), "{ no es un paquete")
        Dim f = AbrirGestion(1)
        Try
            ' The tab pressed again while its packs are still read: both are listed, the second
            ' with the default text.
            Pulsar(f, f.BackstageViewTabItem5)
            Pulsar(f, f.BackstageViewTabItem5)
            Assert.True(Programa.Esperar(Function() Not f.BackgroundWorker9.IsBusy AndAlso f.TileView2.RowCount = 2 AndAlso Fila(f.TileView2, f.TileViewColumn1, "PackA") >= 0))
            ' The unreadable pack still gets a row, and its description cell holds the resolved
            ' default text.
            Assert.Equal(Oculto(1216398629), f.TileView2.GetRowCellValue(Fila(f.TileView2, f.TileViewColumn1, "PackB"), f.TileViewColumn2))
            ClicFila(f.GridControl4, Fila(f.TileView2, f.TileViewColumn1, "PackA"))
            Assert.True(f.BotonEliminarRes.Enabled)
            ' Cleared so the count check below sees only messages from this delete.
            Programa.Mensajes.Clear()
            f.BotonEliminarRes.PerformClick()
            Assert.True(Programa.Esperar(Function() Not f.BackgroundWorker3.IsBusy AndAlso Programa.Mensajes.Count > 0))
            Assert.False(Directory.Exists(paquete))
        Finally
            Cerrar(f)
        End Try
    End Sub

    <Fact>
    Public Sub GaleriaDeCapturasVistaBorradoYSubida()
        Programa.Principal()
        Dim inst = CrearInstancia(10)
        Dim capturas = inst & Oculto(1216473381)
        Directory.CreateDirectory(capturas)
        Dim captura = Path.Combine(capturas, "shot1.png")
        GuardarPng(captura)
        Dim f = AbrirGestion(1)
        Try
            ' The group is taken before the tab loads and is still the group that holds the item
            ' afterwards.
            Dim grupo = Galeria(f).Gallery.Groups(0)
            Pulsar(f, f.BackstageViewTabItem6)
            Pulsar(f, f.BackstageViewTabItem6)
            ' Checked straight after the second press, with no wait, so exactly one item must be
            ' there by then.
            Assert.Equal(1, grupo.Items.Count)

            ' An item click shows that screenshot in PictureEdit1.
            Llamar(Galeria(f).Gallery, "RaiseItemClick", New DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs(Galeria(f).Gallery, grupo.Items(0)))
            Assert.NotNull(f.PictureEdit1.Image)

            ' The upload service can't be reached: the upload ends and gives the buttons back.
            f.SimpleButton1.PerformClick()
            ' The upload worker has to end on its own before the buttons come back.
            Assert.True(Programa.Esperar(Function() Not f.BackgroundWorker4.IsBusy))

            ' The shown screenshot is not locked: it can be deleted.
            Assert.True(Programa.Esperar(Function() f.SimpleButton4.Enabled))
            f.SimpleButton4.PerformClick()
            Assert.False(File.Exists(captura))
        Finally
            Cerrar(f)
        End Try
    End Sub
End Class
