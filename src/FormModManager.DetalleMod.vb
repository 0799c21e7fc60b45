Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports ValmeLio.Downloads.Classes


Partial Public Class FormModManager
    Inherits XtraForm

    ''' <summary>
    ''' Loads the detail view of the chosen mod on a background worker. It fills the labels and
    ''' picture, then points the embedded browser at a page address built from the mod page and the
    ''' selected version, and waits for the load. It then reads page text back from a file under
    ''' SystemManagerCache and splits it into per-file records held in seven parallel lists, which
    ''' are copied row by row into GridView1. Exceptions are stored in MsgGb2 instead of thrown, and
    ''' BackgroundWorker2_RunWorkerCompleted checks it. Clicking a row stores FilesUrlMod,
    ''' BarButtonItem2 starts BackgroundWorker3 to resolve FilesUrlDirecta the same way, and its
    ''' completion handler passes that address to Downloader.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        ' Keeps the chosen version in VersionDeMineInstancia before the lists for the new result
        ' are reset.
        VersionDeMineInstancia = CStr(ComboBoxEdit1.SelectedItem)
        ' The seven lists are parallel: index i in each describes the same file, so they are
        ' cleared together, and each loop pass below that completes adds exactly one entry to
        ' every list.
        Me.listaFilesTipo.Clear()
        Me.listaFilesNombre.Clear()
        Me.listaFilesPagina.Clear()
        Me.listaFilesPeso.Clear()
        Me.listaFilesFecha.Clear()
        Me.listaFilesVersion.Clear()
        Me.listaFilesDescargas.Clear()
        Try

            ' RunWorkerCompleted treats any non-empty MsgGb2 as a failure, so a message left from
            ' an earlier run would otherwise be reported again.
            MsgGb2 = Nothing 'Limpio Excepcion
            AppHelpers.InvokeOnControl(LabelNombreMod, New MethodInvoker(Sub() LabelNombreMod.Text = NombreDelMod))
            AppHelpers.InvokeOnControl(LabelAutorMod, New MethodInvoker(Sub() LabelAutorMod.Text = StringResolver.GetString(1216477397) & NombreDelAutor))
            'PictureMod
            If LinkDeImg <> Nothing Then
                Try
                    AppHelpers.InvokeOnControl(PictureMod, New MethodInvoker(Sub() PictureMod.Image = Image.FromStream(New MemoryStream(New WebClient().DownloadData(LinkDeImg)))))
                Catch
                    AppHelpers.InvokeOnControl(PictureMod, New MethodInvoker(Sub() PictureMod.Image = Image.FromStream(New MemoryStream(New WebClient().DownloadData(ImgModDefault)))))
                End Try
            End If
            ' The three images are added in this order so their indexes 0, 1 and 2 match the rT
            ' values the grid loop picks from listaFilesTipo.
            ImageListTipoFiles.Images.Add(ImageResources.FileTypeImage0())
            ImageListTipoFiles.Images.Add(ImageResources.FileTypeImage1())
            ImageListTipoFiles.Images.Add(ImageResources.FileTypeImage2())
            ' preURLLauncher is the address without the version part; SVELECT is appended to it at
            ' navigation.
            Dim preURLLauncher As String = StringResolver.GetString(1216464392) & PaginaDelMod & StringResolver.GetString(1216464427)
            Dim SVELECT As String = Nothing
            ' Maps the selected version label to the suffix added to the page address; a label
            ' matching no Case leaves SVELECT as Nothing, so the page is requested with no suffix,
            ' the same as the last Case.
            Select Case ComboBoxEdit1.SelectedItem.ToString
                Case StringResolver.GetString(1216467133)
                    SVELECT = StringResolver.GetString(1216464442)
                Case StringResolver.GetString(1216467144)
                    SVELECT = StringResolver.GetString(1216464489)
                Case StringResolver.GetString(1216467143)
                    SVELECT = StringResolver.GetString(1216464260)
                Case StringResolver.GetString(1216467154)
                    SVELECT = StringResolver.GetString(1216464307)
                Case StringResolver.GetString(1216467169)
                    SVELECT = StringResolver.GetString(1216464366)
                Case StringResolver.GetString(1216467196)
                    SVELECT = StringResolver.GetString(1216464157)
                Case StringResolver.GetString(1216466953)
                    SVELECT = StringResolver.GetString(1216464200)
                Case StringResolver.GetString(1216466973)
                    SVELECT = StringResolver.GetString(1216464231)
                Case StringResolver.GetString(1216466984)
                    SVELECT = StringResolver.GetString(1216464018)
                Case StringResolver.GetString(1216466983)
                    SVELECT = StringResolver.GetString(1216464065)
                Case StringResolver.GetString(1216466992)
                    SVELECT = StringResolver.GetString(1216464124)
                Case StringResolver.GetString(1216467012)
                    SVELECT = StringResolver.GetString(1216463915)
                Case StringResolver.GetString(1216467027)
                    SVELECT = StringResolver.GetString(1216463942)
                Case StringResolver.GetString(1216467054)
                    SVELECT = StringResolver.GetString(1216463989)
                Case StringResolver.GetString(1216467069)
                    SVELECT = StringResolver.GetString(1216463776)
                Case StringResolver.GetString(1216466824)
                    SVELECT = StringResolver.GetString(1216463839)
                Case StringResolver.GetString(1216466821)
                    SVELECT = StringResolver.GetString(1216463626)
                Case StringResolver.GetString(1216466857)
                    SVELECT = StringResolver.GetString(1216463673)
                Case StringResolver.GetString(1216466852)
                    SVELECT = StringResolver.GetString(1216463700)
                Case StringResolver.GetString(1216466867)
                    SVELECT = StringResolver.GetString(1216463491)
                Case StringResolver.GetString(1216466892)
                    SVELECT = StringResolver.GetString(1216463550)
                Case StringResolver.GetString(1216466896)
                    SVELECT = StringResolver.GetString(1216463597)
                Case StringResolver.GetString(1216466927)
                    SVELECT = StringResolver.GetString(1216463384)
                Case StringResolver.GetString(1216466938)
                    SVELECT = StringResolver.GetString(1216463415)
                Case StringResolver.GetString(1216466935)
                    SVELECT = StringResolver.GetString(1216463458)
                Case StringResolver.GetString(1216466715)
                    SVELECT = StringResolver.GetString(1216463249)
                Case StringResolver.GetString(1216466710)
                    SVELECT = StringResolver.GetString(1216463308)
                Case StringResolver.GetString(1216466725)
                    SVELECT = StringResolver.GetString(1216463355)
                Case StringResolver.GetString(1216466750)
                    SVELECT = StringResolver.GetString(1216463126)
                Case StringResolver.GetString(1216466754)
                    SVELECT = StringResolver.GetString(1216463173)
                Case StringResolver.GetString(1216466769)
                    SVELECT = StringResolver.GetString(1216463216)
                Case StringResolver.GetString(1216466796)
                    SVELECT = StringResolver.GetString(1216463023)
                Case StringResolver.GetString(1216466809)
                    SVELECT = StringResolver.GetString(1216463066)
                Case StringResolver.GetString(1216466573)
                    SVELECT = StringResolver.GetString(1216462857)
                Case StringResolver.GetString(1216466585)
                    SVELECT = StringResolver.GetString(1216462884)
                Case StringResolver.GetString(1216466581)
                    SVELECT = StringResolver.GetString(1216462931)
                Case StringResolver.GetString(1216466593)
                    SVELECT = StringResolver.GetString(1216479118)
                Case StringResolver.GetString(1216466621)
                    SVELECT = StringResolver.GetString(1216479165)
                Case StringResolver.GetString(1216466615)
                    SVELECT = StringResolver.GetString(1216479208)
                Case StringResolver.GetString(1216466648)
                    SVELECT = StringResolver.GetString(1216478983)
                Case StringResolver.GetString(1216466644)
                    SVELECT = StringResolver.GetString(1216479026)
                Case StringResolver.GetString(1216466656)
                    SVELECT = StringResolver.GetString(1216479073)
                Case StringResolver.GetString(1216466684)
                    SVELECT = StringResolver.GetString(1216478876)
                Case StringResolver.GetString(1216466440)
                    SVELECT = StringResolver.GetString(1216478923)
                Case StringResolver.GetString(1216466436)
                    SVELECT = StringResolver.GetString(1216478950)
                Case StringResolver.GetString(1216466448)
                    SVELECT = StringResolver.GetString(1216478741)
                Case StringResolver.GetString(1216466476)
                    SVELECT = StringResolver.GetString(1216478784)
                Case StringResolver.GetString(1216466488)
                    SVELECT = StringResolver.GetString(1216478847)
                Case StringResolver.GetString(1216466484)
                    SVELECT = StringResolver.GetString(1216478634)
                Case StringResolver.GetString(1216466510)
                    SVELECT = StringResolver.GetString(1216478681)
                Case StringResolver.GetString(1216466515)
                    SVELECT = StringResolver.GetString(1216478708)
                Case StringResolver.GetString(1216466542)
                    SVELECT = StringResolver.GetString(1216478499)
                Case StringResolver.GetString(1216466554)
                    SVELECT = StringResolver.GetString(1216478558)
                Case StringResolver.GetString(1216466550)
                    SVELECT = StringResolver.GetString(1216478349)
                Case StringResolver.GetString(1216466306)
                    SVELECT = StringResolver.GetString(1216478392)
                Case StringResolver.GetString(1216466334)
                    SVELECT = StringResolver.GetString(1216478423)
                Case StringResolver.GetString(1216466346)
                    SVELECT = StringResolver.GetString(1216478210)
                Case StringResolver.GetString(1216466342)
                    SVELECT = StringResolver.GetString(1216478270)
                ' Case Nothing also matches an empty label, because VB string comparison treats
                ' Nothing as an empty string.
                Case StringResolver.GetString(1216358350), Nothing
                    SVELECT = Nothing
            End Select
            ' The navigation runs through InvokeOnControl on WebBrowser1, and WaitForPageLoad
            ' holds the worker until loading ends; the text parsed next comes from a file under
            ' SystemManagerCache, not from WebBrowser1 itself.
            AppHelpers.InvokeOnControl(WebBrowser1, Sub() WebBrowser1.Navigate(preURLLauncher & SVELECT))
            WaitForPageLoad()
            Dim SystemManager = AppHelpers.ReadFileText(SystemManagerCache & StringResolver.GetString(1216464900))
            ' Only the first block found between the two markers is kept; every file entry is then
            ' taken from inside that block, one SEPARACION per entry.
            Dim TotalDivLibre = GetTagContents(SystemManager, StringResolver.GetString(1216478314), StringResolver.GetString(1216478328))(0)
            For Each SEPARACION As String In GetTagContents(TotalDivLibre, StringResolver.GetString(1216478089), StringResolver.GetString(1216478098))
                Dim ow As String = Nothing
                Dim ot As String = Nothing
                Dim oFECHA As String = Nothing
                Dim OVERSION As String = Nothing
                ' The text before the first regex match is split on a set of delimiter characters,
                ' and field 2, with one substring removed and trimmed, selects a type tag; any
                ' other value falls back to the first tag, so listaFilesTipo only ever holds the
                ' three tags the grid loop maps to images.
                Select Case Regex.Split(SEPARACION, StringResolver.GetString(1216478126))(0).Split(StringResolver.GetString(1216464675).ToCharArray)(2).ToString.Replace(StringResolver.GetString(1216397799), Nothing).Trim
                    Case StringResolver.GetString(1216478140)
                        Me.listaFilesTipo.Add(StringResolver.GetString(1216404567))
                    Case StringResolver.GetString(1216404095)
                        Me.listaFilesTipo.Add(StringResolver.GetString(1216404591))
                    Case StringResolver.GetString(1216478132)
                        Me.listaFilesTipo.Add(StringResolver.GetString(1216478156))
                    Case Else
                        Me.listaFilesTipo.Add(StringResolver.GetString(1216404567))
                End Select
                ' All remaining fields come from one Regex.Split of SEPARACION on the same
                ' pattern: part 1 holds name and page, part 2 size, part 3 date, part 4 version,
                ' part 5 downloads. An entry with fewer parts throws and the outer Catch ends the
                ' whole run.
                Dim Obot As String = Regex.Split(SEPARACION, StringResolver.GetString(1216478148))(1).Split(StringResolver.GetString(1216464675).ToCharArray)(1).ToString.Replace(StringResolver.GetString(1216397799), Nothing)
                ' The name is the text before the first delimiter character, with one substring
                ' replaced by another, then trimmed.
                ot = Obot.Split(StringResolver.GetString(1216464719).ToCharArray)(0).Replace(StringResolver.GetString(1216464699), StringResolver.GetString(1216464695)).ToString.Trim
                ' In VB "= Nothing" is also true for an empty string, so an empty field stores the
                ' placeholder text instead of a blank; the same check is used for every field
                ' below.
                If ot = Nothing Then
                    Me.listaFilesNombre.Add(StringResolver.GetString(1216464681))
                Else
                    Me.listaFilesNombre.Add(ot)
                End If

                ' Chr(34) is the double quote, so element 1 is the text inside the first quoted
                ' value of part 1, which is kept as the file's page link.
                Dim OTPAGINA As String = Regex.Split(SEPARACION, StringResolver.GetString(1216478148))(1).Split(Chr(34))(1).ToString.Replace(StringResolver.GetString(1216397799), Nothing)
                ow = OTPAGINA.Split(Chr(34))(0).ToString.Trim
                If ow = Nothing Then
                    Me.listaFilesPagina.Add(StringResolver.GetString(1216464681))
                Else
                    Me.listaFilesPagina.Add(ow)
                End If
                ' The size is the text of part 2 up to the first delimiter character, cleaned the
                ' same way as the name.
                Dim OPeSo1 As String = Regex.Split(SEPARACION, StringResolver.GetString(1216478148))(2).Split(StringResolver.GetString(1216464719).ToCharArray)(0).ToString.Replace(StringResolver.GetString(1216397799), Nothing).Trim
                If OPeSo1 = Nothing Then
                    Me.listaFilesPeso.Add(StringResolver.GetString(1216464681))
                Else
                    Me.listaFilesPeso.Add(OPeSo1)
                End If

                ' The date is field 1 of part 3 after splitting on the same character set used for
                ' the type, then cut at the first delimiter and cleaned.
                Dim OFechaCreacion1 As String = Regex.Split(SEPARACION, StringResolver.GetString(1216478148))(3).Split(StringResolver.GetString(1216464675).ToCharArray)(1).ToString
                Dim OFechaCreacion2 = OFechaCreacion1.Split(StringResolver.GetString(1216464719).ToCharArray)(0).ToString.Replace(StringResolver.GetString(1216397799), Nothing).Trim
                oFECHA = OFechaCreacion2
                If OFechaCreacion2 = Nothing Then
                    Me.listaFilesFecha.Add(StringResolver.GetString(1216464681))
                Else
                    Me.listaFilesFecha.Add(oFECHA)
                End If

                ' The version uses field 2 of part 4, in the same way as the date uses field 1 of
                ' part 3.
                Dim VersionDeFichero = Regex.Split(SEPARACION, StringResolver.GetString(1216478148))(4).Split(StringResolver.GetString(1216464675).ToCharArray)(2).ToString
                Dim VERsIO = VersionDeFichero.Split(StringResolver.GetString(1216464719).ToCharArray)(0).ToString.Replace(StringResolver.GetString(1216397799), Nothing).Trim
                OVERSION = VERsIO
                If VERsIO = Nothing Then
                    Me.listaFilesVersion.Add(StringResolver.GetString(1216464681))
                Else
                    Me.listaFilesVersion.Add(OVERSION)
                End If

                ' The download count is part 5 up to the first delimiter, with the same
                ' placeholder rule for empty values.
                Dim oneDESCARGAS = Regex.Split(SEPARACION, StringResolver.GetString(1216478148))(5).Split(StringResolver.GetString(1216464719).ToCharArray)(0).ToString.Replace(StringResolver.GetString(1216397799), Nothing).Trim
                If oneDESCARGAS = Nothing Then
                    Me.listaFilesDescargas.Add(StringResolver.GetString(1216464681))
                Else
                    Me.listaFilesDescargas.Add(oneDESCARGAS)
                End If
            Next
            Dim r As Integer = 0
            Dim rT As Integer = 0

            ' Removes row 0 of GridView1 before this run's rows are added.
            AppHelpers.InvokeOnControl(GridControl2, New MethodInvoker(Sub() GridView1.DeleteRow(0)))

            ' Each pass appends a row and fills it at RowCount - 1, the row just added; r walks
            ' the parallel lists in step with the For Each, so each row gets the values that share
            ' its index.
            If listaFilesNombre.Count > 0 Then
                For Each itemNombre As String In listaFilesNombre
                    AppHelpers.InvokeOnControl(GridControl2, New MethodInvoker(Sub() GridView1.AddNewRow()))
                    AppHelpers.InvokeOnControl(GridControl2, New MethodInvoker(Sub() GridView1.UpdateCurrentRow()))
                    ' rT keeps its previous value if a tag matched no Case, but the parse step
                    ' only ever adds one of these three tags.
                    Select Case listaFilesTipo(r)
                        Case StringResolver.GetString(1216404567)
                            rT = 0
                        Case StringResolver.GetString(1216404591)
                            rT = 1
                        Case StringResolver.GetString(1216478156)
                            rT = 2
                    End Select
                    AppHelpers.InvokeOnControl(GridControl2, New MethodInvoker(Sub() GridView1.SetRowCellValue(GridView1.RowCount - 1, TileViewColumn1, ImageListTipoFiles.Images(rT))))
                    AppHelpers.InvokeOnControl(GridControl2, New MethodInvoker(Sub() GridView1.SetRowCellValue(GridView1.RowCount - 1, TileViewColumn2, listaFilesNombre(r))))
                    AppHelpers.InvokeOnControl(GridControl2, New MethodInvoker(Sub() GridView1.SetRowCellValue(GridView1.RowCount - 1, TileViewColumn3, listaFilesPagina(r))))
                    AppHelpers.InvokeOnControl(GridControl2, New MethodInvoker(Sub() GridView1.SetRowCellValue(GridView1.RowCount - 1, TileViewColumn4, listaFilesPeso(r))))
                    AppHelpers.InvokeOnControl(GridControl2, New MethodInvoker(Sub() GridView1.SetRowCellValue(GridView1.RowCount - 1, TileViewColumn5, listaFilesFecha(r))))
                    AppHelpers.InvokeOnControl(GridControl2, New MethodInvoker(Sub() GridView1.SetRowCellValue(GridView1.RowCount - 1, TileViewColumn6, listaFilesVersion(r))))
                    AppHelpers.InvokeOnControl(GridControl2, New MethodInvoker(Sub() GridView1.SetRowCellValue(GridView1.RowCount - 1, TileViewColumn7, listaFilesDescargas(r))))
                    r = r + 1
                Next
            Else
                ' With no entries parsed, a single row shows the empty-list image and a message in
                ' column 2, so the grid is never left empty.
                AppHelpers.InvokeOnControl(GridControl2, New MethodInvoker(Sub() GridView1.AddNewRow()))
                AppHelpers.InvokeOnControl(GridControl2, New MethodInvoker(Sub() GridView1.UpdateCurrentRow()))
                AppHelpers.InvokeOnControl(GridControl2, New MethodInvoker(Sub() GridView1.SetRowCellValue(GridView1.RowCount - 1, TileViewColumn1, ImageResources.EmptyListImage())))
                AppHelpers.InvokeOnControl(GridControl2, New MethodInvoker(Sub() GridView1.SetRowCellValue(GridView1.RowCount - 1, TileViewColumn2, StringResolver.GetString(1216477688))))
            End If
            ' Focus is set back to the first row after the grid is filled.
            AppHelpers.InvokeOnControl(GridControl2, New MethodInvoker(Sub() GridView1.FocusedRowHandle = 0))
        Catch ex As Exception
            ' Only the message is kept; labels, picture and grid rows set before the failure stay
            ' as they are.
            MsgGb2 = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' On failure row 0 is removed and an information box is shown; on success nothing more is
    ''' needed, because DoWork already filled the grid.
    ''' </summary>
    Private Sub BackgroundWorker2_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        If MsgGb2 <> Nothing Then
            AppHelpers.InvokeOnControl(GridControl2, New MethodInvoker(Sub() GridView1.DeleteRow(0)))
            AppHelpers.ShowMessageBox(StringResolver.GetString(1216478161), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Opens whatever LabelWebMod.Tag holds through Process.Start; any failure, including an empty
    ''' Tag, is ignored.
    ''' </summary>
    Private Sub LabelWebMod_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LabelWebMod.Click
        Try
            Process.Start(LabelWebMod.Tag)
        Catch : End Try
    End Sub
    ''' <summary>
    ''' A missing cell value makes ToString throw, which is reported in the error box instead of
    ''' storing a partial selection.
    ''' </summary>
    Private Sub GridView1_RowClick(ByVal sender As Object, ByVal e As RowClickEventArgs) Handles GridView1.RowClick
        Try
            NombreVisualDescarga = GridView1.GetRowCellValue(e.RowHandle, StringResolver.GetString(1216359673)).ToString
            FilesUrlMod = GridView1.GetRowCellValue(e.RowHandle, StringResolver.GetString(1216359671)).ToString
            ' BeginInvoke posts the popup so it opens after this click handler returns, at the
            ' cursor position read then.
            BarManager1.Form.BeginInvoke(New MethodInvoker(Sub() PopupMenu2.ShowPopup(MousePosition)))
        Catch ex As Exception
            AppHelpers.ShowMessageBox(StringResolver.GetString(1216358952) & ex.Message, StringResolver.GetString(1216477958), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only after a row click has set FilesUrlMod; GridControl2 is disabled so no other file
    ''' can be picked while the address is resolved, and only the failure path below enables it
    ''' again.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        If FilesUrlMod <> Nothing Then
            AppHelpers.InvokeOnControl(GridControl2, New MethodInvoker(Sub() GridControl2.Enabled = False))
            ' GridControl3 is rebound to GetData3 and given one status row holding the display
            ' name, a status text and 0 in GridColumn5.
            AppHelpers.InvokeOnControl(GridControl3, New MethodInvoker(Sub() GridControl3.DataSource = GetData3()))
            AppHelpers.InvokeOnControl(GridControl3, New MethodInvoker(Sub() GridView2.DeleteRow(0)))
            AppHelpers.InvokeOnControl(GridControl3, New MethodInvoker(Sub() GridView2.AddNewRow()))
            AppHelpers.InvokeOnControl(GridControl3, New MethodInvoker(Sub() GridView2.UpdateCurrentRow()))
            AppHelpers.InvokeOnControl(GridControl3, New MethodInvoker(Sub() GridView2.SetRowCellValue(GridView2.RowCount - 1, GridColumn2, NombreVisualDescarga)))
            AppHelpers.InvokeOnControl(GridControl3, New MethodInvoker(Sub() GridView2.SetRowCellValue(GridView2.RowCount - 1, GridColumn4, StringResolver.GetString(1216477423))))
            AppHelpers.InvokeOnControl(GridControl3, New MethodInvoker(Sub() GridView2.SetRowCellValue(GridView2.RowCount - 1, GridColumn5, 0)))
            ' RunWorkerAsync throws while the worker is busy, so a running BackgroundWorker3 is
            ' asked to cancel and the UI thread pumps messages until it ends; DoWork does not
            ' check CancellationPending, so this waits for the current run to finish.
            If BackgroundWorker3.IsBusy Then BackgroundWorker3.CancelAsync()
            Do While BackgroundWorker3.IsBusy : Application.DoEvents() : Loop
            BackgroundWorker3.RunWorkerAsync()
        End If
    End Sub
    ''' <summary>
    ''' Resolves the direct file address by loading the page built from the same base address and
    ''' FilesUrlMod, then scanning entries between a second pair of markers in the cached text.
    ''' </summary>
    Private Sub BackgroundWorker3_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker3.DoWork
        Try
            ' Reset so the completion handler only reacts to an error from this run.
            MsgGb3 = Nothing 'Limpio Excepcion
            AppHelpers.InvokeOnControl(WebBrowser1, Sub() WebBrowser1.Navigate(StringResolver.GetString(1216464392) & FilesUrlMod))
            WaitForPageLoad()
            Dim SystemManager = AppHelpers.ReadFileText(SystemManagerCache & StringResolver.GetString(1216464900))
            Dim TotalDivLibre = GetTagContents(SystemManager, StringResolver.GetString(1216478009), StringResolver.GetString(1216478039))(0)
            For Each lin As String In GetTagContents(TotalDivLibre, StringResolver.GetString(1216478054), StringResolver.GetString(1216477825))
                Dim ot As String = Nothing
                ' The real file name is field 5 of part 6 of the entry; it is kept only when
                ' non-empty, so otherwise FilesNombreRealMod keeps its earlier value.
                Dim Obot = Regex.Split(lin, StringResolver.GetString(1216464666))(6).Split(StringResolver.GetString(1216464675).ToCharArray)(5).ToString.Replace(StringResolver.GetString(1216397799), Nothing)
                ot = Obot.Split(StringResolver.GetString(1216464719).ToCharArray)(0).Replace(StringResolver.GetString(1216464699), StringResolver.GetString(1216464695)).ToString.Trim
                If ot <> Nothing Then FilesNombreRealMod = ot
                ' The link is the first quoted value in part 2; its last path segment is taken and
                ' a separator string is inserted after its fourth character, so a segment
                ' "1234567" becomes "1234", the separator, then "567".
                Dim one As String = Regex.Split(lin, StringResolver.GetString(1216464666))(2).Split(Chr(34))(1).ToString
                Dim toTal = one.Split("/"c)(one.Split("/"c).Length - 1).Trim
                ' Insert throws when the segment is shorter than four characters, which the outer
                ' Catch records in MsgGb3.
                toTal = toTal.Insert(4, StringResolver.GetString(1216404071))
                ' The first entry that yields a value sets FilesUrlDirecta as prefix, the modified
                ' segment, the separator and the real file name, and the scan stops there.
                If toTal <> Nothing Then
                    FilesUrlDirecta = StringResolver.GetString(1216477854) & toTal & StringResolver.GetString(1216404071) & FilesNombreRealMod
                    Exit For
                End If
            Next
        Catch ex As Exception
            MsgGb3 = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' On success the mods folder is built from Form1.UbicacionActualApp and AplicarEnIntancia and
    ''' created when missing, then Downloader's list is replaced by this single address and started;
    ''' this handler leaves GridControl2 disabled on that path.
    ''' </summary>
    Private Sub BackgroundWorker3_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker3.RunWorkerCompleted
        If MsgGb3 = Nothing Then
            Dim ModsMinecraft As String = Form1.UbicacionActualApp & StringResolver.GetString(1216401877) & AplicarEnIntancia & StringResolver.GetString(1216477879)
            If Not My.Computer.FileSystem.DirectoryExists(ModsMinecraft) Then Directory.CreateDirectory(ModsMinecraft)
            With Downloader
                .Files.Clear()
                .LocalDirectory = ModsMinecraft
                .Files.Add(New FileDownloaderPRO.DownloadFile(FilesUrlDirecta))
                .Start()
            End With
        Else
            ' On failure GridControl2 is enabled again so another file can be picked, and the
            ' stored message is shown in an error box.
            AppHelpers.InvokeOnControl(GridControl2, New MethodInvoker(Sub() GridControl2.Enabled = True))
            AppHelpers.ShowMessageBox(StringResolver.GetString(1216358952) & MsgGb3, StringResolver.GetString(1216477916), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

End Class
