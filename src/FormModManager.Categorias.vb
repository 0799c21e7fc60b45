' Lists the local numbered instances in ComboBox3, loads a mod catalog listing for the chosen
' category into the TileView1 tiles, and records finished downloads in GridView3. The flow starts
' in Load. Setting ComboBoxEdit2 to index 0 leads to CambioCategoria, which navigates WebBrowser1
' and then starts BackgroundWorker1. That worker parses listing text read from a file into seven
' parallel listaMods* lists and adds one tile per name. Its completion handler then starts
' BackgroundWorker7, which swaps placeholder thumbnails for downloaded ones. Clicking a tile
' copies its cells into form fields and opens page 1 of NavigationFrame1.
Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports Ionic.Zip
Imports ValmeLio.Downloads.Classes
Imports Newtonsoft.Json

Partial Public Class FormModManager
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub Downloader_CalculationFileSize(sender As Object, fileNumber As Integer) Handles Downloader.CalculatingFileSize
    End Sub

    Private Sub Downloader_FileDownloadAttempting(sender As Object, e As EventArgs) Handles Downloader.FileDownloadAttempting
    End Sub
    Private Sub Downloader_FileDownloadStarted(sender As Object, e As EventArgs) Handles Downloader.FileDownloadStarted
    End Sub
    ''' <summary>
    ''' Runs when the downloader finishes a file. It re-enables GridControl2, appends a row to
    ''' GridView3 and writes the file name into the last row, whose index is RowCount - 1. It then
    ''' reports the same name as an analytics event.
    ''' </summary>
    Private Sub Downloader_Completed(sender As Object, e As EventArgs) Handles Downloader.Completed
        GridControl2.Enabled = True
        GridView3.AddNewRow()
        GridView3.UpdateCurrentRow()
        GridView3.SetRowCellValue(GridView3.RowCount - 1, GridColumn1, Downloader.CurrentFile.FileName)
        Dim Dictionar As New Dictionary(Of String, String) From {{"Andamento", Downloader.CurrentFile.FileName}}
        AnalyticsReporter.SendEvent("Descargando", Dictionar)
    End Sub
    Private Sub Downloader_CancelRequested(sender As Object, e As EventArgs) Handles Downloader.CancelRequested
    End Sub
    Private Sub Downloader_Canceled(sender As Object, e As EventArgs) Handles Downloader.Canceled

    End Sub

    ''' <summary>
    ''' Prepares the form. Setting ComboBoxEdit2 to index 0 raises SelectedIndexChanged if the index
    ''' was different, and that starts the first category load.
    ''' </summary>
    Private Sub FormModManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CheckForIllegalCrossThreadCalls = False
        AppHelpers.UpdatePresence("Forge")
        AppHelpers.InvokeOnControl(ComboBoxEdit2, Sub() ComboBoxEdit2.SelectedIndex = 0)
        ' RunWorkerAsync throws while a worker is busy, so the worker is cancelled and DoEvents
        ' pumps messages until it stops. Only then is it restarted. The same wait-then-start
        ' pattern is used for every worker here.
        If BackgroundWorker4.IsBusy Then BackgroundWorker4.CancelAsync()
        Do While BackgroundWorker4.IsBusy : Application.DoEvents() : Loop
        BackgroundWorker4.RunWorkerAsync()
        ' The check on the button count adds the Clear button only once, so running Load again
        ' does not add a second one.
        If TextEdit1.Properties.Buttons.Count < 2 Then
            AppHelpers.InvokeOnControl(TextEdit1, Sub() TextEdit1.Properties.Buttons.Item(0).Kind = ButtonPredefines.Search)
            AppHelpers.InvokeOnControl(TextEdit1, Sub()
                                                      TextEdit1.Properties.Buttons.Add(New EditorButton(ButtonPredefines.Clear))
                                                  End Sub)
        End If
        AppHelpers.InvokeOnControl(GridControl4, Sub()
                                                     GridControl4.DataSource = GetData4()
                                                 End Sub)
        AppHelpers.InvokeOnControl(GridControl4, Sub()
                                                     GridView3.DeleteRow(0)
                                                 End Sub)

    End Sub

    ''' <summary>
    ''' Fills ComboBox3 with one "number + separator + name" entry for each instance folder whose
    ''' info file exists, and reads the name and icon of the instance matching
    ''' Form1.NumeroBotonSeleccionado. If any info file fails to read or deserialize, the empty
    ''' Catch ends the scan there, so later folders are left out.
    ''' </summary>
    Private Sub BackgroundWorker4_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker4.DoWork
        AppHelpers.InvokeOnControl(ComboBox3, Sub() ComboBox3.Properties.Items.Clear())
        ' The placeholder item sits at index 0, so instance items ("N - Name") start at index 1.
        AppHelpers.InvokeOnControl(ComboBox3, Sub() ComboBox3.Properties.Items.Add(StringResolver.GetString(1216468295)))
        Dim MsgOhNo As String = Nothing
        Try
            ' Instances are numbered data folders 1 to 40 under the app folder. Folders without
            ' the info file are skipped.
            For i0 As Integer = 1 To 40 'FOR PRINCIPAL QUE EVALUA LOS 40 CUADROS.
                Dim ConNumInt As String = Form1.UbicacionActualApp + StringResolver.GetString(1216400024) + CStr(i0)
                If My.Computer.FileSystem.DirectoryExists(ConNumInt) = True Then
                    If My.Computer.FileSystem.FileExists(ConNumInt + StringResolver.GetString(1216399603)) = True Then
                        Dim readTextInfo As ViewModelFactory.ClassInfoInsta = JsonConvert.DeserializeObject(Of ViewModelFactory.ClassInfoInsta)(AppHelpers.ReadFileText(ConNumInt + StringResolver.GetString(1216399603)))
                        AppHelpers.InvokeOnControl(ComboBox3, Sub() ComboBox3.Properties.Items.Add(CStr(i0) & StringResolver.GetString(1216477925) & readTextInfo.Nombre))
                        ' Only the folder whose number equals the selected button sets the
                        ' selection. For example, if folder 3 matches, MsgOhNo becomes "3", the
                        ' separator and the name, which is exactly the text of the item added just
                        ' above, so SelectedItem can find it later.
                        If i0 = Form1.NumeroBotonSeleccionado Then
                            MsgOhNo = CStr(i0) & StringResolver.GetString(1216477925) & readTextInfo.Nombre
                            SelecInstaNumero = readTextInfo.Nombre
                            ' An info file without an icon falls back to the bundled image path.
                            If readTextInfo.Icono = Nothing Then
                                SelecInstaImagen = "img//Zoombie.png"
                            Else
                                SelecInstaImagen = readTextInfo.Icono
                            End If
                        End If
                    End If
                End If
            Next
            ' No folder matched the selected number, so the default picture is shown, the placeholder is
            ' selected and AplicarEnIntancia is 0.
            If MsgOhNo = Nothing Then
                AppHelpers.InvokeOnControl(PictureInstancia, Sub() PictureInstancia.Image = ImageResources.ImagenZoobie())
                AppHelpers.InvokeOnControl(ComboBox3, Sub() ComboBox3.SelectedIndex = 0)
                AplicarEnIntancia = 0
            Else
                AppHelpers.InvokeOnControl(ComboBox3, Sub() ComboBox3.SelectedItem = MsgOhNo)
            End If
            Dim Dictionar As New Dictionary(Of String, String) From {{"visor", "visor"}}
            AnalyticsReporter.SendEvent("ManejadorMods", Dictionar)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Re-enables ComboBox3 once the scan ends, whether it succeeded or was cut short by the Catch.
    ''' </summary>
    Private Sub BackgroundWorker4_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker4.RunWorkerCompleted
        AppHelpers.InvokeOnControl(ComboBox3, Sub()
                                                  ComboBox3.Enabled = True
                                              End Sub)
    End Sub
    ''' <summary>
    ''' Any exception from the category change is swallowed here, so the grid can stay disabled with
    ''' only its default rows.
    ''' </summary>
    Private Sub ComboBoxEdit2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit2.SelectedIndexChanged
        Try
            CambioCategoria()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Resets GridControl1 to default rows and disables it. It then maps the category label to a
    ''' listing address, opens it in WebBrowser1 and starts BackgroundWorker1 only after
    ''' WaitForPageLoad returns. GridControl1 is enabled again only when BackgroundWorker1 finishes
    ''' parsing.
    ''' </summary>
    Private Sub CambioCategoria()
        AppHelpers.InvokeOnControl(GridControl1, Sub() GridControl1.Enabled = False)
        AppHelpers.InvokeOnControl(GridControl1, Sub() GridControl1.DataSource = ViewModelFactory.CreateDefaultRows())
        Dim SelectCate As String = ComboBoxEdit2.SelectedItem.ToString
        Select Case SelectCate
            Case "Mapas"
                LinkCurseCategoria = "https://www.curseforge.com/minecraft/mc-mods?filter-game-version=1998559192%3A6954"
            Case "Mods de Forge"
                LinkCurseCategoria = "https://www.curseforge.com/minecraft/mc-mods?filter-game-version=1998559192%3A6954&filter-sort=3&filter-search-text="
            Case "Texturas"
                LinkCurseCategoria = "https://www.curseforge.com/minecraft/texture-packs?filter-game-version=1738749986%3A6954&filter-sort=4&filter-search-text="
            Case "Complementos Bukkit"
                LinkCurseCategoria = "https://www.curseforge.com/minecraft/bukkit-plugins?filter-game-version=2020709689%3A6954&filter-search-text="
            Case "Modpacks"
                LinkCurseCategoria = "https://www.curseforge.com/minecraft/modpacks?filter-sort=2"
            Case "Recursos"
                LinkCurseCategoria = "https://www.curseforge.com/minecraft/customization"
            Case "Mundos"
                LinkCurseCategoria = "https://www.curseforge.com/minecraft/worlds"
            Case "Modificaciones de datos"
                LinkCurseCategoria = "https://www.curseforge.com/minecraft/data-packs"
            Case "Mods Fabric"
                LinkCurseCategoria = "https://www.curseforge.com/minecraft/mc-mods?filter-game-version=1998559192%3A9099"
            Case "Semillas"
                LinkCurseCategoria = "https://www.curseforge.com/minecraft/mc-mods?filter-game-version=1738749986%3A6969&filter-sort=3"
            Case "Addons (Bedrock)"
                LinkCurseCategoria = "https://www.curseforge.com/minecraft-bedrock/mc-mods?filter-game-version=2020709689%3A6950"
            Case "Mapas previos (Bedrock)"
                LinkCurseCategoria = "https://www.curseforge.com/minecraft-bedrock/worlds?filter-game-version=2020709689%3A6950"
            Case "Paquetes de recursos (Bedrock)"
                LinkCurseCategoria = "https://www.curseforge.com/minecraft-bedrock/texture-packs?filter-game-version=2020709689%3A6950"
            ' An unknown label falls back to the same address as "Mapas".
            Case Else
                LinkCurseCategoria = "https://www.curseforge.com/minecraft/mc-mods?filter-game-version=1998559192%3A6954"
        End Select
        AppHelpers.InvokeOnControl(WebBrowser1, Sub() WebBrowser1.Navigate(LinkCurseCategoria))
        WaitForPageLoad()
        If BackgroundWorker1.IsBusy Then BackgroundWorker1.CancelAsync()
        Do While BackgroundWorker1.IsBusy : Application.DoEvents() : Loop
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Parses the saved listing text into the parallel lists, then adds one tile per entry of
    ''' listaModsNombre. It reports its result through MsgGb1: Nothing means success, "MyClassOK" is
    ''' a sentinel, and any other value is an exception message.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' The lists are cleared first, so a new category replaces the previous results instead of
        ' appending to them.
        listaModsImgLink.Clear()
        listaModsNombre.Clear()
        listaModsPagina.Clear()
        listaModsAutor.Clear()
        listaModsDescripcion.Clear()
        listaModsDescargas.Clear()
        listaModsFecha.Clear()
        Try
            MsgGb1 = Nothing
            ' The page text comes from a file whose path is built on SystemManagerCache, not from
            ' WebBrowser1 directly.
            Dim MiClass As String = AppHelpers.ReadFileText(SystemManagerCache & StringResolver.GetString(1216464900))
            If MiClass.Contains("System.Management.ManagementObject") = True Then MsgGb1 = "MyClassOK" : Exit Sub
            ' Only the first block between the body tag and the closing marker is parsed. If there
            ' is no match, Item(0) throws, and the message ends up in MsgGb1.
            Dim TodoElTag As String = GetTagContents(MiClass, "body itemscope itemtype=""http://schema.org/WebPage"">", "ads_GUI").Item(0)
            For Each item In GetTagContents(TodoElTag, "class=""media-avatar avatar avatar-lg"">", "data-src=")
                Try
                    ' Takes the tenth segment when the fragment is split on double quotes. A
                    ' fragment with fewer than nine quotes throws here and gets the default image
                    ' link instead.
                    Dim newImg As String = item.Split(""""c)(9).ToString.Trim
                    listaModsImgLink.Add(newImg)
                Catch
                    listaModsImgLink.Add(ImgModDefault)
                End Try
            Next
            For Each itemX In GetTagContents(TodoElTag, "class=""flex min-w-0 gap-3"">", "class=")
                ' In VB, comparing a string with Nothing is also true for an empty string, so both
                ' cases store "Indefinido" in the page and name lists.
                Dim valorHM As String = itemX.Split(""""c)(1).ToString.Trim
                If valorHM = Nothing Then
                    listaModsPagina.Add("Indefinido")
                Else
                    listaModsPagina.Add(valorHM)
                End If
                ' The name is the text before the first ">" in the third "<"-separated piece, with
                ' quotes removed. The author uses the eighth piece the same way.
                Dim valorMN As String = itemX.Split("<"c.ToString)(2).Replace("""", Nothing).Trim.Split(">"c.ToString)(0)
                If valorMN = Nothing Then
                    listaModsNombre.Add("Indefinido")
                Else
                    listaModsNombre.Add(valorMN)
                End If
                Dim valorMA As String = itemX.Split("<"c.ToString)(7).ToString.Replace("""", Nothing).Trim.Split(">"c.ToString)(0)
                If valorMA = Nothing Then
                    listaModsAutor.Add("Indefinido")
                Else
                    listaModsAutor.Add(valorMA)
                End If
            Next
            For Each itemY As String In GetTagContents(TodoElTag, "div class=""mt-2.5 text-sm text-gray-200 line-clamp-3"">", " </div>")
                Dim valorDescrApl As String = itemY.Split(">"c.ToString)(0).ToString.Replace("""", Nothing).Replace("<", Nothing).Trim
                If valorDescrApl = Nothing Then
                    listaModsDescripcion.Add("Indefinido")
                Else
                    listaModsDescripcion.Add(valorDescrApl)
                End If
            Next
            ' Downloads and date come from the same fragment. Downloads is the text before ">" in
            ' the second "<"-piece, and the date is the whole fifth "<"-piece.
            For Each itemZ As String In GetTagContents(TodoElTag, "Descargas totales"">", "px-2 py-0.5 rounded bg-gray-500/25")
                Dim valorDesc As String = itemZ.Split("<"c.ToString)(1).ToString.Trim.Split(">"c.ToString)(0).ToString
                If valorDesc = Nothing Then
                    listaModsDescargas.Add("Indefinido")
                Else
                    listaModsDescargas.Add(valorDesc)
                End If
                Dim valorFech As String = itemZ.Split("<"c.ToString)(4).ToString.Trim
                If valorFech = Nothing Then
                    listaModsFecha.Add("Indefinido")
                Else
                    listaModsFecha.Add(valorFech)
                End If
            Next
            ' Removes the first row left by the data source set in CambioCategoria before the real
            ' tiles are appended.
            AppHelpers.InvokeOnControl(GridControl1, Sub() TileView1.DeleteRow(0))
            Dim Index As Integer = 0
            ' Each row is filled from the other lists at the same Index. If listaModsAutor,
            ' listaModsPagina or listaModsImgLink is shorter than listaModsNombre, Item(Index)
            ' throws, and the Catch stores the message in MsgGb1.
            For Each OneItem As String In listaModsNombre
                AppHelpers.InvokeOnControl(GridControl1, Sub() TileView1.AddNewRow())
                AppHelpers.InvokeOnControl(GridControl1, Sub() TileView1.UpdateCurrentRow())
                AppHelpers.InvokeOnControl(GridControl1, Sub() TileView1.SetRowCellValue(TileView1.RowCount - 1, Column1, OneItem))
                AppHelpers.InvokeOnControl(GridControl1, Sub() TileView1.SetRowCellValue(TileView1.RowCount - 1, Column2, listaModsAutor.Item(Index)))
                AppHelpers.InvokeOnControl(GridControl1, Sub() TileView1.SetRowCellValue(TileView1.RowCount - 1, Column7, listaModsPagina.Item(Index)))
                AppHelpers.InvokeOnControl(GridControl1, Sub() TileView1.SetRowCellValue(TileView1.RowCount - 1, Column8, listaModsImgLink.Item(Index)))
                ' Column6 starts with the bundled placeholder image until BackgroundWorker7
                ' replaces it.
                AppHelpers.InvokeOnControl(GridControl1, Sub() TileView1.SetRowCellValue(TileView1.RowCount - 1, Column6, ImageResources.ImagenDefault()))
                Index += 1
            Next
            AppHelpers.InvokeOnControl(GridControl1, Sub() GridControl1.Enabled = True)
            AppHelpers.InvokeOnControl(GridControl1, Sub() TileView1.FocusedRowHandle = 0)

        Catch ex As Exception
            MsgGb1 = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Handles the three outcomes set in MsgGb1. The sentinel switches to page 2 with a notice,
    ''' Nothing starts the thumbnail worker, and anything else is shown as an error.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Select Case MsgGb1
            Case "MyClassOK"
                AppHelpers.InvokeOnControl(NavigationFrame1, Sub() NavigationFrame1.SelectedPageIndex = 2)
                AppHelpers.ShowMessageBox("No se pudo cargar el Mods manager.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case Nothing
                If BackgroundWorker7.IsBusy Then BackgroundWorker7.CancelAsync()
                Do While BackgroundWorker7.IsBusy : Application.DoEvents() : Loop
                BackgroundWorker7.RunWorkerAsync()
            Case Else
                AppHelpers.ShowMessageBox("Error - " & MsgGb1, "No hay mods para la busqueda solicitada.", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select
    End Sub

    ''' <summary>
    ''' Downloads each thumbnail in listaModsImgLink order and writes it to the tile with the same
    ''' position. This works because tiles were appended in list order after the first row was
    ''' deleted, so tile 0 matches link 0.
    ''' </summary>
    Private Sub BackgroundWorker7_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker7.DoWork
        Try
            Dim conteo As Integer = 0
            If listaModsImgLink.Count > 0 Then
                For Each ImgLink In listaModsImgLink
                    ' Cancellation is checked once per image, so a restart waits at most for one
                    ' download.
                    If BackgroundWorker7.CancellationPending Then Exit For
                    Dim nuevaImg As Image
                    Try
                        nuevaImg = Image.FromStream(New MemoryStream(New WebClient().DownloadData(ImgLink)))
                    Catch
                        ' A failed download retries with ImgModDefault. If that also fails, the
                        ' outer Catch ends the loop, and the remaining tiles keep the placeholder.
                        nuevaImg = Image.FromStream(New MemoryStream(New WebClient().DownloadData(ImgModDefault)))
                    End Try
                    AppHelpers.InvokeOnControl(GridControl1, Sub() TileView1.SetRowCellValue(conteo, Column6, nuevaImg))
                    conteo += 1
                Next
            End If
        Catch : End Try
    End Sub
    Private Sub BackgroundWorker7_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker7.RunWorkerCompleted
    End Sub

    ''' <summary>
    ''' The EventArgs is cast to MouseEventArgs for hit-testing. A failed cast or a missing cell
    ''' value goes to the Catch and shows an error box.
    ''' </summary>
    Private Sub TileView1_Click(sender As Object, e As EventArgs) Handles TileView1.Click
        Try
            Dim MiObjetoMouse As Windows.Forms.MouseEventArgs = CType(e, Windows.Forms.MouseEventArgs)
            Dim InformeCosto As DevExpress.XtraGrid.Views.Tile.ViewInfo.TileViewHitInfo = TileView1.CalcHitInfo(MiObjetoMouse.Location)
            ' Clicks outside a tile are ignored.
            If InformeCosto.InItem = False Then Exit Sub
            NombreDelMod = TileView1.GetRowCellValue(InformeCosto.RowHandle, Column1).ToString
            NombreDelAutor = TileView1.GetRowCellValue(InformeCosto.RowHandle, Column2).ToString
            PaginaDelMod = TileView1.GetRowCellValue(InformeCosto.RowHandle, Column7).ToString
            LinkDeImg = TileView1.GetRowCellValue(InformeCosto.RowHandle, Column8).ToString
            ' PaginaDelMod holds the relative path taken from the listing, so the site root is
            ' prefixed to build the full address stored in the label's Tag.
            AppHelpers.InvokeOnControl(LabelWebMod, Sub() LabelWebMod.Tag = "https://www.curseforge.com" & PaginaDelMod)
            AppHelpers.InvokeOnControl(ComboBoxEdit1, Sub() ComboBoxEdit1.SelectedItem = VersionDeMineInstancia)
            ' The grid's data source is replaced only after BackgroundWorker2 stops. By the time
            ' it is restarted, IsBusy is already false.
            Do While BackgroundWorker2.IsBusy : Application.DoEvents() : Loop
            AppHelpers.InvokeOnControl(GridControl2, Sub() GridControl2.DataSource = GetData2())
            If BackgroundWorker2.IsBusy Then BackgroundWorker2.CancelAsync()
            BackgroundWorker2.RunWorkerAsync()
            AppHelpers.InvokeOnControl(NavigationFrame1, Sub() NavigationFrame1.SelectedPageIndex = 1)
        Catch ex As Exception
            AppHelpers.ShowMessageBox("Error - " & ex.Message, "No hay mods para la busqueda solicitada.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub
End Class
