' Fills a tile grid with the modpack installs listed in a local JSON file, then loads their
' thumbnails and passes the clicked entry on to a follow-up dialog. Load disables the OK button
' and grid, shows default rows, and starts BackgroundInicio only when AppHelpers.IsOnline is true.
' BackgroundInicio reads the file, builds one grid row per install whose folder exists, and fills
' listaModsImgLink with one image URL per row. Its completion handler starts BackgroundLogos,
' which swaps each row's placeholder icon for the downloaded one. A tile click copies that row's
' cells into AppState and enables OK, which opens FormInstantanea.
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports Ionic.Zip
Imports Microsoft.VisualBasic.FileIO
Imports Newtonsoft.Json

Public Class FormCurse
    ''' <summary>
    ''' Raw text of the local JSON file, as last read by BackgroundInicio.
    ''' </summary>
    Dim JsonLeidoCurse As String
    ''' <summary>
    ''' Shared by the two workers: BackgroundInicio appends exactly one URL per appended row, in row
    ''' order, and BackgroundLogos writes entry n into row handle n.
    ''' </summary>
    Dim listaModsImgLink As New List(Of String)
    Private ImgModDefault As String = "https://tornerix.example/img/gameDefault.png"
    ''' <summary>
    ''' Set by BackgroundInicio when it fails and read by its completion handler; Nothing means the
    ''' load succeeded.
    ''' </summary>
    Dim MsgError As String
    Private Sub FormCurse_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CheckForIllegalCrossThreadCalls = False
        AppHelpers.InvokeOnControl(BotonOk, Sub()
                                                BotonOk.Enabled = False
                                            End Sub)
        AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                     GridControl1.Enabled = False
                                                 End Sub)
        AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                     GridControl1.DataSource = ViewModelFactory.CreateDefaultRows()
                                                 End Sub)


        ' When offline the form closes from inside Load, so neither worker runs.
        If AppHelpers.IsOnline = True Then
            BackgroundInicio.RunWorkerAsync()
        Else
            AppHelpers.ShowMessageBox("No hay ninguna instalacion realizada", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
        End If
    End Sub

    Private Sub BackgroundInicio_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundInicio.DoWork
        ' The file path is built from Form1.RutaLocal, so that value must be set before this form
        ' loads.
        Dim rutaRelativaJsonLocalCurse = Form1.RutaLocal + "\CurseForge.json"
        Dim Descrip As String = Nothing
        ' These resets let the worker run again without keeping image links or an error from an
        ' earlier run.
        listaModsImgLink.Clear()
        MsgError = Nothing
        AppState.LastStatus = Nothing
        Try
            If My.Computer.FileSystem.FileExists(rutaRelativaJsonLocalCurse) Then
                JsonLeidoCurse = AppHelpers.ReadFileText(rutaRelativaJsonLocalCurse)
                ' In VB, an empty string compares equal to Nothing, so an empty file takes the
                ' "Lista Vacia" branch, not the parse.
                If JsonLeidoCurse <> Nothing Then
                    ' A JSON "[]" yields an empty list, and root(0) below then throws; the Catch
                    ' turns that into MsgError.
                    Dim root = JsonConvert.DeserializeObject(Of List(Of ViewModelFactory.CurseClass))(JsonLeidoCurse)
                    ' Splits the first install path on backslashes and keeps only the first field
                    ' of its first line, e.g. "C:\Games\Pack" stores "C:" in AppState.LastStatus.
                    Using parser As TextFieldParser = New TextFieldParser(New StringReader(root(0).installPath))
                        parser.Delimiters = New String() {"\"}
                        Dim currentRow As String()
                        While Not parser.EndOfData
                            currentRow = parser.ReadFields()
                            AppState.LastStatus = currentRow(0)
                            Exit While
                        End While
                    End Using
                    ' Removes the default row added in Load, so the appended rows start at handle
                    ' 0 and match listaModsImgLink indexes.
                    AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                                 TileView1.DeleteRow(0)
                                                             End Sub)

                    ' Entries whose installPath folder is missing are skipped and add neither a
                    ' row nor an image link, e.g. three entries with the second folder gone give
                    ' two rows, handles 0 and 1, and two links.
                    For i = 0 To root.Count - 1
                        If My.Computer.FileSystem.DirectoryExists(root(i).installPath) Then
                            Descrip = Nothing
                            ' An entry with projectID "Info" needs no download and gets the
                            ' default image and a fixed description.
                            If root(i).projectID = "Info" Then
                                listaModsImgLink.Add(ImgModDefault)
                                Descrip = "Test"
                            Else
                                ' The project ID is appended to the mods API endpoint; the
                                ' response supplies the summary and thumbnail.
                                Dim textData = AppHelpers.DownloadText("https://api.curseforge.com/v1/mods/" + root(i).projectID)
                                ' Nothing marks a failed download, and the default image is used
                                ' for that row.
                                If textData = Nothing Then
                                    listaModsImgLink.Add(ImgModDefault)
                                Else
                                    ' A response that does not deserialize throws, and the Catch
                                    ' then stops the whole load, not only this row.
                                    Dim root2 = JsonConvert.DeserializeObject(Of ViewModelFactory.CurseJsonInicio)(textData)
                                    Descrip = root2.summary
                                    ' The loop exits after the first attachment, so only that
                                    ' thumbnail is used. With no attachments, the default image is
                                    ' used for this row.
                                    If root2.attachments Is Nothing OrElse root2.attachments.Length = 0 Then
                                        listaModsImgLink.Add(ImgModDefault)
                                    Else
                                        For Each item In root2.attachments
                                            listaModsImgLink.Add(item.thumbnailUrl)
                                            Exit For
                                        Next
                                    End If
                                End If
                            End If
                            ' AddNewRow then UpdateCurrentRow commits the new row, so RowCount - 1
                            ' in the following calls points at it.
                            AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                                         TileView1.AddNewRow()
                                                                     End Sub)
                            AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                                         TileView1.UpdateCurrentRow()
                                                                     End Sub)

                            AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                                         TileView1.SetRowCellValue(TileView1.RowCount - 1, Column1, root(i).name)
                                                                     End Sub)
                            AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                                         TileView1.SetRowCellValue(TileView1.RowCount - 1, Column2, Descrip)
                                                                     End Sub)
                            AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                                         TileView1.SetRowCellValue(TileView1.RowCount - 1, Column3, root(i).lastPlayed)
                                                                     End Sub)
                            AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                                         TileView1.SetRowCellValue(TileView1.RowCount - 1, Column4, root(i).gameVersion)
                                                                     End Sub)

                            AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                                         ' This is a placeholder icon (and its extension) until
                                                                         ' BackgroundLogos replaces it.
                                                                         TileView1.SetRowCellValue(TileView1.RowCount - 1, Column6, ImageResources.Png_GetMinecraft_1_18_1)
                                                                         TileView1.SetRowCellValue(TileView1.RowCount - 1, Column5, ".png")
                                                                     End Sub)

                            AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                                         TileView1.SetRowCellValue(TileView1.RowCount - 1, Column7, root(i).installPath)
                                                                     End Sub)
                            AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                                         ' A null baseModLoader throws here and ends the load
                                                                         ' through the Catch.
                                                                         TileView1.SetRowCellValue(TileView1.RowCount - 1, Column8, root(i).baseModLoader.name)
                                                                     End Sub)

                        End If
                    Next
                    ' The grid is enabled only on this path; in the "Lista Vacia" and "No
                    ' instalado" branches it stays disabled, so those rows can't be clicked.
                    AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                                 GridControl1.Enabled = True
                                                             End Sub)
                    AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                                 TileView1.FocusedRowHandle = 0
                                                             End Sub)
                Else
                    ' Empty-file case: one row that shows only a label and the empty-list image.
                    AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                                 TileView1.AddNewRow()
                                                             End Sub)
                    AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                                 TileView1.UpdateCurrentRow()
                                                             End Sub)
                    AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                                 TileView1.SetRowCellValue(TileView1.RowCount - 1, Column1, "Lista Vacia")
                                                             End Sub)
                    AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                                 TileView1.SetRowCellValue(TileView1.RowCount - 1, Column6, ImageResources.Png_ListaVacia)
                                                             End Sub)
                End If
            Else
                ' Missing-file case: same single-row layout with a different label.
                AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                             TileView1.AddNewRow()
                                                         End Sub)
                AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                             TileView1.UpdateCurrentRow()
                                                         End Sub)
                AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                             TileView1.SetRowCellValue(TileView1.RowCount - 1, Column1, "No instalado")
                                                         End Sub)
                AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                             TileView1.SetRowCellValue(TileView1.RowCount - 1, Column6, ImageResources.Png_ListaVacia)
                                                         End Sub)
            End If
        Catch ex As Exception
            ' The grid keeps any rows already added; the completion handler shows this message
            ' instead of starting the logo download.
            MsgError = "No se pudo Leer datos de los modpacks | Detalles error: " + ex.Message
        End Try
    End Sub

    Private Sub BackgroundInicio_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundInicio.RunWorkerCompleted
        If MsgError <> Nothing Then
            AppHelpers.ShowMessageBox(MsgError, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' CancelAsync only asks the worker to stop, and this DoWork never checks
            ' CancellationPending.
            If BackgroundLogos.IsBusy Then
                BackgroundLogos.CancelAsync()
            End If
            BackgroundLogos.RunWorkerAsync()
        End If
    End Sub
    ''' <summary>
    ''' Downloads each URL in listaModsImgLink and writes the image and its extension into the row
    ''' at the same index.
    ''' </summary>
    Private Sub BackgroundLogos_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundLogos.DoWork
        Try
            Dim Posicion As Integer = 0
            '-------------Mostrar Logos
            If listaModsImgLink.Count > 0 Then
                For Each item In listaModsImgLink
                    Dim imageex As String
                    Dim imageKey As Image
                    Try
                        ' Path.GetExtension takes the extension from the URL text, e.g.
                        ' ".../thumb.png" gives ".png", and it is stored in Column5.
                        imageKey = Image.FromStream(New MemoryStream(New WebClient().DownloadData(item)))
                        imageex = Path.GetExtension(item)
                    Catch
                        ' If this fallback download also throws, the exception leaves the loop and
                        ' the outer Catch drops it, so later rows keep their placeholder icons.
                        imageKey = Image.FromStream(New MemoryStream(New WebClient().DownloadData(ImgModDefault)))
                        imageex = Path.GetExtension(ImgModDefault)
                    End Try


                    AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                                 TileView1.SetRowCellValue(Posicion, Column5, imageex)
                                                             End Sub)
                    AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                                 TileView1.SetRowCellValue(Posicion, Column6, imageKey)
                                                             End Sub)
                    ' The position moves forward only after both cells are set, keeping it in step
                    ' with the list index.
                    Posicion = Posicion + 1
                Next item
            End If
            '---------------Fin Mostrar logos
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Handles BotonOk, which is enabled only after a tile click has filled AppState. The form
    ''' closes whether or not the dialog was shown.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles BotonOk.Click
        If AppHelpers.IsOnline = True Then
            FormInstantanea.ShowDialog()
        Else
            AppHelpers.ShowMessageBox("No hay ninguna instalacion realizada", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        Me.Close()
    End Sub

    Private Sub TileView1_Click(sender As Object, e As EventArgs) Handles TileView1.Click
        Try
            ' The cast assumes the Click arrives with mouse data; any other event args throw and
            ' are reported through the Catch.
            Dim localMouse As MouseEventArgs = CType(e, MouseEventArgs)
            Dim hitInfo As DevExpress.XtraGrid.Views.Tile.ViewInfo.TileViewHitInfo = TileView1.CalcHitInfo(localMouse.Location)
            ' Clicks outside a tile, such as on empty grid space, change nothing and leave OK as
            ' it was.
            If hitInfo.InItem Then
                ' Column7 holds the install path, Column1 the name, Column4 the game version,
                ' Column8 the loader name, Column5 the extension and Column6 the image. These are
                ' copied into the AppState fields used after OK is pressed.
                AppState.LastSetting = TileView1.GetRowCellValue(hitInfo.RowHandle, Column7).ToString()
                ' An empty cell makes ToString throw, and the Catch reports it without enabling
                ' OK.
                AppState.LastSettingValue = TileView1.GetRowCellValue(hitInfo.RowHandle, Column1).ToString()
                AppState.LastUrl = TileView1.GetRowCellValue(hitInfo.RowHandle, Column4).ToString()
                AppState.LastFile = TileView1.GetRowCellValue(hitInfo.RowHandle, Column8).ToString()
                AppState.LastNote = TileView1.GetRowCellValue(hitInfo.RowHandle, Column5).ToString()
                AppState.LastImage = CType(TileView1.GetRowCellValue(hitInfo.RowHandle, Column6), Image)
                AppHelpers.InvokeOnControl(BotonOk, Sub()
                                                        BotonOk.Enabled = True
                                                    End Sub)
            End If
        Catch ex As Exception
            AppHelpers.ShowMessageBox("No se pudo obtener informacion del Modpack seleccionado. Detalles Error: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
