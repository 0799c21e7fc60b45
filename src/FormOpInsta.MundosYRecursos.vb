' Runs two tile lists and an image gallery on the form, each read from a subfolder whose path
' starts with InstanciaSelec. In the first list, BackgroundWorker5's completion handler rebuilds
' TileView1 from the listaSave collections. Clicking a tile stores its caption in SaveNombre, and
' the copy, zip and delete buttons hand that name to BackgroundWorker6, 8 and 7. Those workers
' report through MsgSave, and after a copy or delete the grid is reset and BackgroundWorker5 runs
' again. In the second list, BackgroundWorker9 builds TileView2 from folders and archives, a click
' stores the raw name in ResourceNombre, and BackgroundWorker3 deletes that entry and reports
' through MsgResource. The gallery lists files with their full paths in Tag and loads thumbnails
' and the preview from those paths on demand.
Imports I = System.IO
Imports Newtonsoft.Json
Imports Ionic.Zip
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Tile.ViewInfo
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Ribbon.Gallery

Partial Public Class FormOpInsta
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Rebuilds TileView1 by reading four collections at the same index, so listaSaveFecha,
    ''' listaSavePeso and imgPictures must hold their entries in the same order as listaSaveNombre
    ''' and at least as many of them. Copies and deletes end here, because their completion handlers
    ''' reset GridControl3 and restart BackgroundWorker5.
    ''' </summary>
    Private Sub BackgroundWorker5_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker5.RunWorkerCompleted
        Dim contador As Integer = 0
        ' Row 0 of the current data source is removed first, so it does not remain alongside the
        ' rebuilt tiles.
        AppHelpers.InvokeOnControl(GridControl3, New MethodInvoker(Sub() TileView1.DeleteRow(0)))
        If listaSaveNombre.Count > 0 Then
            For Each saveName In listaSaveNombre
                ' Each tile is appended and committed, and then its cells are set at RowCount - 1,
                ' which assumes the new row is the last one in the view.
                TileView1.AddNewRow()
                TileView1.UpdateCurrentRow()
                TileView1.SetRowCellValue(TileView1.RowCount - 1, Column1, saveName)
                TileView1.SetRowCellValue(TileView1.RowCount - 1, Column2, listaSaveFecha(contador))
                TileView1.SetRowCellValue(TileView1.RowCount - 1, Column3, listaSavePeso(contador))
                TileView1.SetRowCellValue(TileView1.RowCount - 1, Column6, imgPictures(contador))
                contador += 1
            Next
        Else
            ' With no names, a single placeholder tile is added. Its caption is the same resolved
            ' string that TileView1_Click compares against to keep the copy, delete and zip
            ' buttons disabled.
            TileView1.AddNewRow()
            TileView1.UpdateCurrentRow()
            TileView1.SetRowCellValue(TileView1.RowCount - 1, Column1, StringResolver.GetString(1216474190))
            TileView1.SetRowCellValue(TileView1.RowCount - 1, Column6, ImageResources.DefaultPicture())
        End If
        ' The grid is enabled again only once all rows are rebuilt, and focus then goes to the
        ' first tile.
        AppHelpers.InvokeOnControl(GridControl3, New MethodInvoker(Sub() GridControl3.Enabled = True))
        TileView1.FocusedRowHandle = 0
    End Sub


    Private Sub BotonAbrirCarpeta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonAbrirCarpeta.Click
        ' The path is built by plain concatenation rather than Path.Combine, so any separator must
        ' already be part of InstanciaSelec or the resolved string. Every folder path in this
        ' class is built the same way.
        Dim origenFolder As String = InstanciaSelec & StringResolver.GetString(1216474194)
        ' Passing a directory to Process.Start hands it to the shell, which opens it in a window.
        ' A missing folder is ignored without a message.
        If My.Computer.FileSystem.DirectoryExists(origenFolder) Then
            System.Diagnostics.Process.Start(origenFolder)
        End If
    End Sub

    Private Sub BotonCopiarCarpeta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonCopiarCarpeta.Click
        Try
            ' Nothing happens until a tile click has set SaveNombre. The three action buttons are
            ' disabled first, so no second action starts on the same name while BackgroundWorker6
            ' runs.
            If SaveNombre <> Nothing Then
                AppHelpers.InvokeOnControl(BotonCopiarCarpeta, New MethodInvoker(Sub() BotonCopiarCarpeta.Enabled = False))
                AppHelpers.InvokeOnControl(BotonEliminarCarpeta, New MethodInvoker(Sub() BotonEliminarCarpeta.Enabled = False))
                AppHelpers.InvokeOnControl(BotonComprimirCarpeta, New MethodInvoker(Sub() BotonComprimirCarpeta.Enabled = False))

                ' CancelAsync only requests a stop and does not wait. If the worker is still busy,
                ' the RunWorkerAsync call below raises an exception, which the Catch shows in an
                ' error box.
                If BackgroundWorker6.IsBusy Then
                    BackgroundWorker6.CancelAsync()
                End If
                BackgroundWorker6.RunWorkerAsync()
            End If
        Catch ex As Exception
            AppHelpers.ShowMessageBox(StringResolver.GetString(1216358952) & ex.Message, StringResolver.GetString(1216474237), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BotonComprimirCarpeta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonComprimirCarpeta.Click
        Try
            If SaveNombre <> Nothing Then
                ' MsgSave is cleared before the worker starts, so it reads True in the completion
                ' handler only if BackgroundWorker8 saved the archive. If the folder is missing,
                ' it stays False and the warning is shown.
                MsgSave = False
                AppHelpers.InvokeOnControl(BotonCopiarCarpeta, New MethodInvoker(Sub() BotonCopiarCarpeta.Enabled = False))
                AppHelpers.InvokeOnControl(BotonEliminarCarpeta, New MethodInvoker(Sub() BotonEliminarCarpeta.Enabled = False))
                AppHelpers.InvokeOnControl(BotonComprimirCarpeta, New MethodInvoker(Sub() BotonComprimirCarpeta.Enabled = False))
                If BackgroundWorker8.IsBusy Then
                    BackgroundWorker8.CancelAsync()
                End If
                BackgroundWorker8.RunWorkerAsync()
            End If
        Catch ex As Exception
            AppHelpers.ShowMessageBox(StringResolver.GetString(1216358952) & ex.Message, StringResolver.GetString(1216474012), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BotonEliminarCarpeta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonEliminarCarpeta.Click
        Try
            If SaveNombre <> Nothing Then
                ' As with zipping, MsgSave is cleared first. Only BackgroundWorker7 sets it to
                ' True, after DeleteDirectoryToRecycleBin returns without an exception.
                MsgSave = False
                ' These buttons are set directly, without InvokeOnControl, since a Click handler
                ' already runs on the form's thread.
                BotonCopiarCarpeta.Enabled = False
                BotonEliminarCarpeta.Enabled = False
                BotonComprimirCarpeta.Enabled = False
                If BackgroundWorker7.IsBusy Then
                    BackgroundWorker7.CancelAsync()
                End If
                BackgroundWorker7.RunWorkerAsync()
            End If
        Catch ex As Exception
            AppHelpers.ShowMessageBox(StringResolver.GetString(1216358952) & ex.Message, StringResolver.GetString(1216474032), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub TileView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TileView1.Click
        Try
            ' The EventArgs is cast to MouseEventArgs to get the click location, and CalcHitInfo
            ' maps it to a tile. Clicks outside any tile change nothing.
            Dim ArgumentoClick = CType(e, MouseEventArgs)
            Dim ClickPosicion As TileViewHitInfo = TileView1.CalcHitInfo(ArgumentoClick.Location)
            If ClickPosicion.InItem Then
                ' The placeholder tile leaves only the open-folder button usable and does not
                ' change SaveNombre.
                If TileView1.GetRowCellValue(ClickPosicion.RowHandle, Column1).ToString = StringResolver.GetString(1216474190) Then
                    AppHelpers.InvokeOnControl(BotonCopiarCarpeta, New MethodInvoker(Sub() BotonCopiarCarpeta.Enabled = False))
                    AppHelpers.InvokeOnControl(BotonAbrirCarpeta, New MethodInvoker(Sub() BotonAbrirCarpeta.Enabled = True))
                    AppHelpers.InvokeOnControl(BotonEliminarCarpeta, New MethodInvoker(Sub() BotonEliminarCarpeta.Enabled = False))
                    AppHelpers.InvokeOnControl(BotonComprimirCarpeta, New MethodInvoker(Sub() BotonComprimirCarpeta.Enabled = False))
                Else
                    AppHelpers.InvokeOnControl(BotonCopiarCarpeta, New MethodInvoker(Sub() BotonCopiarCarpeta.Enabled = True))
                    AppHelpers.InvokeOnControl(BotonAbrirCarpeta, New MethodInvoker(Sub() BotonAbrirCarpeta.Enabled = True))
                    AppHelpers.InvokeOnControl(BotonEliminarCarpeta, New MethodInvoker(Sub() BotonEliminarCarpeta.Enabled = True))
                    AppHelpers.InvokeOnControl(BotonComprimirCarpeta, New MethodInvoker(Sub() BotonComprimirCarpeta.Enabled = True))
                    ' For a real tile, the caption in Column1 is stored unchanged as SaveNombre.
                    ' The copy, delete and zip workers join exactly this name to the folder path.
                    SaveNombre = TileView1.GetRowCellValue(ClickPosicion.RowHandle, Column1).ToString
                End If
            End If
        Catch EX As Exception
            AppHelpers.ShowMessageBox(StringResolver.GetString(1216358952) & EX.Message, StringResolver.GetString(1216358976), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BackgroundWorker6_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker6.DoWork
        Try
            Dim origenFolder As String = InstanciaSelec & StringResolver.GetString(1216474194)
            ' Copies SaveNombre's folder to the first free name made of SaveNombre, a resolved
            ' suffix and a counter from 1 to 100. For example, if the names ending in 1 and 2
            ' exist and the one ending in 3 does not, the copy goes to the one ending in 3. If all
            ' 100 names exist, or the source folder is missing, nothing is copied and no message
            ' is shown.
            If My.Computer.FileSystem.DirectoryExists(I.Path.Combine(origenFolder, SaveNombre)) Then
                Dim contador As Integer = 1
                While contador <= 100
                    If My.Computer.FileSystem.DirectoryExists(I.Path.Combine(origenFolder, SaveNombre & StringResolver.GetString(1216474069) & contador.ToString)) = False Then
                        ' CopyDirectory is called with overwrite set to True, although the target
                        ' was just checked not to exist.
                        My.Computer.FileSystem.CopyDirectory(I.Path.Combine(origenFolder, SaveNombre), I.Path.Combine(origenFolder, SaveNombre & StringResolver.GetString(1216474069) & contador.ToString), True)
                        Exit While
                    Else
                        contador += 1
                    End If
                End While
            End If
        Catch EX As Exception
            ' Because the exception is caught here, the worker still completes normally and its
            ' completion handler rebuilds the grid.
            AppHelpers.ShowMessageBox(StringResolver.GetString(1216358952) & EX.Message, StringResolver.GetString(1216474080), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BackgroundWorker6_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker6.RunWorkerCompleted
        ' The grid is reset and BackgroundWorker5 is restarted, so TileView1 is rebuilt and shows
        ' the new copy. The action buttons stay disabled until a tile is clicked again.
        AppHelpers.InvokeOnControl(GridControl3, New MethodInvoker(Sub() GridControl3.DataSource = ViewModelFactory.CreateDefaultRows()))
        If BackgroundWorker5.IsBusy Then
            BackgroundWorker5.CancelAsync()
        End If
        BackgroundWorker5.RunWorkerAsync() ' Actualiza el grid
    End Sub


    Private Sub BackgroundWorker7_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker7.DoWork
        Try
            ' The folder removed is SaveNombre under the same subfolder that BotonAbrirCarpeta
            ' opens. MsgSave becomes True only if the call returns without throwing.
            AppHelpers.DeleteDirectoryToRecycleBin(I.Path.Combine(InstanciaSelec & StringResolver.GetString(1216474194), SaveNombre))
            MsgSave = True
        Catch EX As Exception
            AppHelpers.ShowMessageBox(StringResolver.GetString(1216358952) & EX.Message, StringResolver.GetString(1216473864), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BackgroundWorker7_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker7.RunWorkerCompleted
        ' MsgSave selects either the success text or the warning. The grid is then reset and
        ' rebuilt just as after a copy, so the removed folder drops out of TileView1.
        Select Case MsgSave
            Case True
                AppHelpers.ShowMessageBox(StringResolver.GetString(1216473872), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.None)
            Case False
                AppHelpers.ShowMessageBox(StringResolver.GetString(1216473913), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Select
        AppHelpers.InvokeOnControl(GridControl3, New MethodInvoker(Sub() GridControl3.DataSource = ViewModelFactory.CreateDefaultRows()))
        If BackgroundWorker5.IsBusy Then
            BackgroundWorker5.CancelAsync()
        End If
        BackgroundWorker5.RunWorkerAsync() ' Actualiza el grid
    End Sub


    Private Sub BackgroundWorker8_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker8.DoWork
        Dim origenFolder As String = InstanciaSelec & StringResolver.GetString(1216474194)
        ' When SaveNombre's folder exists, it is added to a new ZipFile and saved beside the
        ' folder under SaveNombre plus a resolved suffix. BackgroundWorker3 checks for that same
        ' suffix to treat a resource name as a file.
        If My.Computer.FileSystem.DirectoryExists(I.Path.Combine(origenFolder, SaveNombre)) Then
            Dim zippy As New ZipFile()
            Try
                zippy.AddDirectory(I.Path.Combine(origenFolder, SaveNombre))
                zippy.Comment = StringResolver.GetString(1216473942)
                ' Any failure in AddDirectory or Save lands in the Catch and leaves MsgSave False.
                zippy.Save(I.Path.Combine(origenFolder, SaveNombre & StringResolver.GetString(1216473753)))
                MsgSave = True
            Catch
                MsgSave = False
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Unlike copy and delete, zipping does not rebuild the grid. It only reports through MsgSave
    ''' and re-enables all four buttons, and SaveNombre stays the current selection.
    ''' </summary>
    Private Sub BackgroundWorker8_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker8.RunWorkerCompleted
        Select Case MsgSave
            Case True
                AppHelpers.ShowMessageBox(StringResolver.GetString(1216473746), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.None)
            Case False
                AppHelpers.ShowMessageBox(StringResolver.GetString(1216473791), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Select
        AppHelpers.InvokeOnControl(BotonCopiarCarpeta, New MethodInvoker(Sub() BotonCopiarCarpeta.Enabled = True))
        AppHelpers.InvokeOnControl(BotonAbrirCarpeta, New MethodInvoker(Sub() BotonAbrirCarpeta.Enabled = True))
        AppHelpers.InvokeOnControl(BotonEliminarCarpeta, New MethodInvoker(Sub() BotonEliminarCarpeta.Enabled = True))
        AppHelpers.InvokeOnControl(BotonComprimirCarpeta, New MethodInvoker(Sub() BotonComprimirCarpeta.Enabled = True))
    End Sub


    Private Sub BackstageViewTabItem5_ItemPressed(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles BackstageViewTabItem5.ItemPressed
        ' Pumps messages until any running BackgroundWorker9 has finished, so the lists its DoWork
        ' clears are not cleared while an earlier run is still filling them.
        Do While BackgroundWorker9.IsBusy : Application.DoEvents() : Loop
        AppHelpers.InvokeOnControl(GridControl4, New MethodInvoker(Sub() GridControl4.DataSource = ViewModelFactory.CreateDefaultRows()))
        If BackgroundWorker9.IsBusy Then
            BackgroundWorker9.CancelAsync()
        End If
        BackgroundWorker9.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker9_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker9.DoWork
        ' ResourceNombre is cleared as well, so BotonEliminarRes_Click does nothing until a tile
        ' of the new list is clicked.
        listaResourceNombre.Clear()
        listaResourceNombreFull.Clear()
        listaResourceDescrip.Clear()
        ResourceNombre = Nothing
        ' The folder is created when missing, so the DirectoryInfo calls below always have a
        ' directory to read. An empty folder then produces the placeholder tile.
        Dim origenFolder As String = InstanciaSelec & StringResolver.GetString(1216473485)
        If My.Computer.FileSystem.DirectoryExists(origenFolder) = False Then
            I.Directory.CreateDirectory(origenFolder)
        End If
        ' contadorImagenes runs on across both loops, folders first and then zips, so
        ' listaResourcePictures(n) matches listaResourceNombre(n). The pictures are assigned by
        ' index, not added; that collection is sized with a slot for every folder and file.
        Dim contadorImagenes As Integer = 0
        Dim directorioInfo0 = New I.DirectoryInfo(origenFolder)
        Dim directorioInfo = directorioInfo0.GetDirectories
        ' ReDim takes an upper bound, so the array gets one more slot than the total of folders
        ' and files. With 3 folders and 2 files the bound is 5, giving slots 0 to 5, of which 0 to
        ' 4 can be used. The zip loop visits only files that match a pattern, so the index stays
        ' in range.
        ReDim listaResourcePictures(directorioInfo.Length + directorioInfo0.GetFiles.Length)
        GetData()
        For Each resource In directorioInfo
            ' Two name lists are kept. The stripped name is only for display. The raw name goes to
            ' TileViewColumn3, and TileView2_Click copies it into ResourceNombre for the delete path, so
            ' file operations must keep using the raw one.
            listaResourceNombre.Add(AppHelpers.StripMarkers(resource.Name))
            listaResourceNombreFull.Add(resource.Name)
            ' A folder's description comes from a JSON file whose path is origenFolder, a resolved
            ' separator, the folder name and a resolved file name. The file must deserialize as
            ' ViewModelFactory.ResourcePack.
            Dim archivoDatos As String = origenFolder & StringResolver.GetString(1216403910) & resource.Name & StringResolver.GetString(1216473615)
            If My.Computer.FileSystem.FileExists(archivoDatos) Then
                ' A file that does not read as a pack gets the default text, as a zip's does.
                Try
                    Dim resourceLeido As ViewModelFactory.ResourcePack = JsonConvert.DeserializeObject(Of ViewModelFactory.ResourcePack)(AppHelpers.ReadFileText(archivoDatos))
                    ' If the JSON yields no object or no pack, the member access throws and the
                    ' Catch supplies the default text.
                    listaResourceDescrip.Add(AppHelpers.StripMarkers(resourceLeido.pack.description))
                Catch
                    listaResourceDescrip.Add(StringResolver.GetString(1216398629))
                End Try
            Else
                listaResourceDescrip.Add(StringResolver.GetString(1216398629))
            End If
            ' Each folder adds one picture at contadorImagenes, either its own image file or the
            ' default pack picture, which keeps the picture array aligned with the name lists.
            If My.Computer.FileSystem.FileExists(origenFolder & StringResolver.GetString(1216403910) & resource.Name & StringResolver.GetString(1216473616)) Then
                Dim archivoPicture As String = origenFolder & StringResolver.GetString(1216403910) & resource.Name & StringResolver.GetString(1216473616)
                listaResourcePictures(contadorImagenes) = AppHelpers.LoadImageFile(archivoPicture)
            Else
                listaResourcePictures(contadorImagenes) = ImageResources.DefaultPackPicture()
            End If
            contadorImagenes += 1
        Next
        ' Ahora vamos por los archivos ZIP
        Dim archivosZipInfo = New I.DirectoryInfo(origenFolder)
        ' Only files that match the resolved search pattern are read as archives. Other files
        ' still count toward the array size above but get no tile.
        Dim archivosZip = archivosZipInfo.GetFiles(StringResolver.GetString(1216474419))
        For Each resource In archivosZip
            listaResourceNombre.Add(AppHelpers.StripMarkers(resource.Name))
            listaResourceNombreFull.Add(resource.Name)
            Try
                ' Each archive is opened twice, once for the description and once for the picture.
                ' A failure in one therefore does not stop the other, and each falls back on its
                ' own.
                Using zip As ZipFile = ZipFile.Read(resource.FullName)
                    ' The entry named by the resolved key is written into origenFolder itself,
                    ' silently overwriting any file there with that name. It is then read back
                    ' from the path formed by appending the data-file key directly to
                    ' origenFolder. A missing entry makes the indexer return Nothing, and the call
                    ' throws into the Catch.
                    zip(StringResolver.GetString(1216473632)).Extract(origenFolder, ExtractExistingFileAction.OverwriteSilently)
                    Dim resourceLeido As ViewModelFactory.ResourcePack = JsonConvert.DeserializeObject(Of ViewModelFactory.ResourcePack)(AppHelpers.ReadFileText(origenFolder & StringResolver.GetString(1216473615)))
                    listaResourceDescrip.Add(AppHelpers.StripMarkers(resourceLeido.pack.description))
                End Using
            Catch
                listaResourceDescrip.Add(StringResolver.GetString(1216398629))
            End Try
            Try
                Using zip As ZipFile = ZipFile.Read(resource.FullName)
                    ' The picture entry is extracted into a MemoryStream and turned into an Image.
                    ' A missing entry or an unreadable image falls back to the default pack
                    ' picture at the same index.
                    Dim zipItem_png As ZipEntry = zip.Item(StringResolver.GetString(1216473650))
                    Dim memoryStream_png = New I.MemoryStream()
                    zipItem_png.Extract(memoryStream_png)
                    listaResourcePictures(contadorImagenes) = Image.FromStream(memoryStream_png)
                End Using
            Catch
                listaResourcePictures(contadorImagenes) = ImageResources.DefaultPackPicture()
            End Try
            ' The counter advances once per archive whether or not the picture loaded, so the slot
            ' always matches the name just added.
            contadorImagenes += 1
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds TileView2 the same way TileView1 is rebuilt: row 0 is removed, then one tile is
    ''' added per name, with the description, raw name and picture read at the same index. Any
    ''' exception ends the rebuild without a message and keeps the rows already added.
    ''' </summary>
    Private Sub BackgroundWorker9_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker9.RunWorkerCompleted
        Try
            Dim contador As Integer = 0
            TileView2.DeleteRow(0)
            If listaResourceNombre.Count > 0 Then
                For Each resourceName In listaResourceNombre
                    TileView2.AddNewRow()
                    TileView2.UpdateCurrentRow()
                    TileView2.SetRowCellValue(TileView2.RowCount - 1, TileViewColumn1, resourceName)
                    TileView2.SetRowCellValue(TileView2.RowCount - 1, TileViewColumn2, listaResourceDescrip(contador))
                    TileView2.SetRowCellValue(TileView2.RowCount - 1, TileViewColumn3, listaResourceNombreFull(contador))
                    TileView2.SetRowCellValue(TileView2.RowCount - 1, TileViewColumn4, listaResourcePictures(contador))

                    contador += 1
                Next
            Else
                ' With no folders or archives, a single placeholder tile is shown. Its caption is
                ' the one TileView2_Click checks to keep BotonEliminarRes disabled.
                TileView2.AddNewRow()
                TileView2.UpdateCurrentRow()
                TileView2.SetRowCellValue(TileView2.RowCount - 1, TileViewColumn1, StringResolver.GetString(1216473667))
                TileView2.SetRowCellValue(TileView2.RowCount - 1, TileViewColumn4, ImageResources.DefaultPicture())
            End If
            ' Focusing the first tile does not set ResourceNombre; only a click does.
            TileView2.FocusedRowHandle = 0
        Catch
        End Try
    End Sub


    Private Sub TileView2_Click(sender As Object, e As EventArgs) Handles TileView2.Click
        Try
            Dim ArgumentoClick = CType(e, MouseEventArgs)
            Dim ClickPosicion As TileViewHitInfo = TileView2.CalcHitInfo(ArgumentoClick.Location)
            If ClickPosicion.InItem Then
                ' A click on the placeholder only disables the delete button and leaves
                ' ResourceNombre as it was.
                If TileView2.GetRowCellValue(ClickPosicion.RowHandle, TileViewColumn1).ToString = StringResolver.GetString(1216473667) Then
                    AppHelpers.InvokeOnControl(BotonEliminarRes, New MethodInvoker(Sub() BotonEliminarRes.Enabled = False))
                Else
                    AppHelpers.InvokeOnControl(BotonEliminarRes, New MethodInvoker(Sub() BotonEliminarRes.Enabled = True))
                    ' The raw name from TileViewColumn3 is stored, not the stripped caption, because it is
                    ' joined to the folder path when deleting.
                    ResourceNombre = TileView2.GetRowCellValue(ClickPosicion.RowHandle, TileViewColumn3).ToString
                End If
            End If
        Catch EX As Exception
            AppHelpers.ShowMessageBox(StringResolver.GetString(1216358952) & EX.Message, StringResolver.GetString(1216473711), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BotonAbrirCarpetaRes_Click(sender As Object, e As EventArgs) Handles BotonAbrirCarpetaRes.Click
        ' Opens the resource folder the same way BotonAbrirCarpeta opens its folder, and does
        ' nothing when the folder is missing.
        Dim origenFolder As String = InstanciaSelec & StringResolver.GetString(1216473485)
        If My.Computer.FileSystem.DirectoryExists(origenFolder) Then
            System.Diagnostics.Process.Start(origenFolder)
        End If
    End Sub

    Private Sub BotonEliminarRes_Click(sender As Object, e As EventArgs) Handles BotonEliminarRes.Click
        Try
            ' Runs only after a tile click has set ResourceNombre. MsgResource is cleared, so the
            ' completion message reports failure unless BackgroundWorker3 actually deletes
            ' something.
            If ResourceNombre <> Nothing Then
                MsgResource = False
                AppHelpers.InvokeOnControl(BotonEliminarRes, New MethodInvoker(Sub() BotonEliminarRes.Enabled = False))
                If BackgroundWorker3.IsBusy Then
                    BackgroundWorker3.CancelAsync()
                End If
                BackgroundWorker3.RunWorkerAsync()
            End If
        Catch ex As Exception
            AppHelpers.ShowMessageBox(StringResolver.GetString(1216358952) & ex.Message, StringResolver.GetString(1216473516), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub BackgroundWorker3_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker3.DoWork
        Try
            Dim origenFolder As String = InstanciaSelec & StringResolver.GetString(1216473485)
            ' A name that contains the resolved suffix, the one BackgroundWorker8 appends to
            ' archive names, is treated as a file and removed with File.Delete rather than sent to
            ' the recycle bin. Any other name is treated as a folder. If the file or folder is
            ' already gone, MsgResource stays False.
            If ResourceNombre.Contains(StringResolver.GetString(1216473753)) Then
                If My.Computer.FileSystem.FileExists(I.Path.Combine(origenFolder, ResourceNombre)) = True Then
                    I.File.Delete(I.Path.Combine(origenFolder, ResourceNombre))
                    MsgResource = True
                End If
            Else
                If My.Computer.FileSystem.DirectoryExists(I.Path.Combine(origenFolder, ResourceNombre)) Then
                    AppHelpers.DeleteDirectoryToRecycleBin(I.Path.Combine(origenFolder, ResourceNombre))
                    MsgResource = True
                End If
            End If
        Catch ex As Exception
            AppHelpers.ShowMessageBox(StringResolver.GetString(1216358952) & ex.Message, StringResolver.GetString(1216473549), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BackgroundWorker3_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker3.RunWorkerCompleted
        ' Only reports the outcome. The resource list is not reloaded here, and BotonEliminarRes
        ' stays disabled until another tile is clicked.
        Select Case MsgResource
            Case True
                AppHelpers.ShowMessageBox(StringResolver.GetString(1216473557), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.None)
            Case False
                AppHelpers.ShowMessageBox(StringResolver.GetString(1216473587), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select
    End Sub


    Private Sub BackstageViewTabItem6_ItemPressed(sender As Object, e As BackstageViewItemEventArgs) Handles BackstageViewTabItem6.ItemPressed
        Try
            If My.Computer.FileSystem.DirectoryExists(InstanciaSelec & StringResolver.GetString(1216473381)) Then
                ' Groups(0) must already exist in the gallery. Its items are cleared first, so
                ' pressing the tab again does not add duplicates.
                Dim group As GalleryItemGroup = GalleryControl1.Gallery.Groups(0)
                group.Items.Clear()
                ' BeginUpdate and EndUpdate bracket the loop, so the gallery redraws once after
                ' all items are added.
                AppHelpers.InvokeOnControl(GalleryControl1, New MethodInvoker(Sub() GalleryControl1.Gallery.BeginUpdate()))
                For Each s As String In I.Directory.GetFiles(InstanciaSelec & StringResolver.GetString(1216473381))
                    ' Items are created with no image and with the full path in Tag. The caption
                    ' is the file name without its extension, and GetThumbnailImage builds each
                    ' thumbnail later from that Tag.
                    group.Items.Add(New GalleryItem(Nothing, I.Path.GetFileNameWithoutExtension(s), String.Empty) With {.Tag = s})
                Next s
                AppHelpers.InvokeOnControl(GalleryControl1, New MethodInvoker(Sub() GalleryControl1.Gallery.EndUpdate()))
            End If
        Catch
        End Try
    End Sub

    Private Sub GalleryControl1_Gallery_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles GalleryControl1.Gallery.ItemClick
        Try
            ' The file name is taken from the path kept in Tag.
            NombreScreen = I.Path.GetFileName(CStr(e.Item.Tag))
            ' The preview path is rebuilt from the gallery folder and the stored file name, so it
            ' matches Tag for files listed from that folder.
            Dim CarpetaLeer As String = I.Path.Combine(InstanciaSelec & StringResolver.GetString(1216473381), NombreScreen)
            ' LoadImageFile does not keep the file locked, so it can still be deleted.
            AppHelpers.InvokeOnControl(PictureEdit1, New MethodInvoker(Sub() PictureEdit1.Image = AppHelpers.LoadImageFile(CarpetaLeer)))
        Catch
        End Try
    End Sub

    Private Sub GalleryControl1_Gallery_GetThumbnailImage(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.Gallery.GalleryThumbnailImageEventArgs) Handles GalleryControl1.Gallery.GetThumbnailImage
        Try
            ' Each thumbnail is created at 80 by 45 from the image at the item's path. If loading
            ' fails, the exception is swallowed and no thumbnail is assigned.
            e.ThumbnailImage = e.CreateThumbnailImage(AppHelpers.LoadImageFile(CStr(e.Item.Tag)), New Size(80, 45))
        Catch
        End Try
    End Sub
End Class
