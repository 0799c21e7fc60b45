' Manages one game instance from its options form: saving the instance's name and icon, and
' filling the loader-version, mod-file and world-save tabs from the instance folder. Background
' workers scan folders and build DataTables from GetData, then hand them to the grids through
' InvokeOnControl, because DoWork runs off the UI thread. A row click stores the chosen name in a
' shared field (NombreForge or NombreModDesactivar), and the button handlers later build their
' file paths from that field, so a row must be clicked before those buttons can act. Enabling and
' disabling a mod renames its file between ".jar" and ".jar.disable" and edits the focused grid
' row in place, while deleting a mod or dropping files reruns the mod scan. InstanciaSelec must
' hold the instance folder before any tab handler runs.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.Utils.Extensions
Imports System.Runtime.InteropServices

Imports Ionic.Zip
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports System.Drawing.Imaging

Partial Public Class FormOpInsta
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Saves only when GuardarCambios is set, then writes the name/icon file and updates this
    ''' instance's tile on the main form. The form closes in every case, even after an error.
    ''' </summary>
    Private Sub BackstageViewButtonItem2_ItemClick(sender As Object, e As BackstageViewItemEventArgs) Handles BackstageViewOk.ItemClick
        ' Finds this instance's tile controls on the main form by the prefixes "b_p" and "l_p"
        ' plus NumeroInstancia. For instance 3 these are "b_p3" (picture) and "l_p3" (label).
        Dim Nombre As DevExpress.XtraEditors.PictureEdit = CType(Form1.XtraScrollableControl1.Controls("b_p" & CStr(NumeroInstancia)), DevExpress.XtraEditors.PictureEdit)
        Dim NombreLabel As DevExpress.XtraEditors.LabelControl = CType(Form1.XtraScrollableControl1.Controls("l_p" & CStr(NumeroInstancia)), DevExpress.XtraEditors.LabelControl)
        Try
            ' GuardarCambios is set by a click in TextBox1 or by AplicarIcono. When it is False,
            ' nothing is written and the handler goes straight to Me.Close.
            If GuardarCambios = True Then
                Dim JSONS As String
                ' With no icon chosen, "FondoNegro" is used so the JSON always has an image
                ' name and the search below has a pattern.
                If (Form1.nombreicono = Nothing) Then
                    Form1.nombreicono = "FondoNegro"
                End If

                ' A new ClassInfoInsta is used only when the instance has no JSON file yet.
                ' Otherwise the existing file is loaded first, so fields other than Nombre and
                ' Icono keep their values when it is written back.
                Dim DataJson As New ViewModelFactory.ClassInfoInsta
                If My.Computer.FileSystem.FileExists(InstanciaSelecSystem & NumeroInstancia & StringResolver.GetString(1216399603)) Then
                    DataJson = JsonConvert.DeserializeObject(Of ViewModelFactory.ClassInfoInsta)(ReadFileText(InstanciaSelecSystem & NumeroInstancia & StringResolver.GetString(1216399603)))
                Else

                End If
                DataJson.Nombre = TextBox1.Text
                DataJson.Icono = Form1.nombreicono
                JSONS = JsonConvert.SerializeObject(DataJson)
                ' Writes to the same path that was read above, so each instance number has one
                ' name/icon file.
                WriteTextFile(InstanciaSelecSystem & NumeroInstancia & StringResolver.GetString(1216399603), JSONS)


                Try
                    ' Matches any file in images\icon whose base name equals the icon name,
                    ' whatever its extension, and uses the first match. If none matches,
                    ' DirectorioImg(0) throws, the empty Catch skips the image updates, and the
                    ' visibility and label updates below still run.
                    Dim DirectorioImg() As String = System.IO.Directory.GetFiles(Form1.UbicacionActualApp & "\images\icon\", Form1.nombreicono & ".*")
                    InvokeOnControl(Nombre, Sub()
                                                Nombre.Image = LoadImageFile(DirectorioImg(0))
                                            End Sub)
                    InvokeOnControl(Nombre, Sub()
                                                Nombre.Tag = DirectorioImg(0)
                                            End Sub)

                    InvokeOnControl(Form1.PictureDeluxe, Sub()
                                                             Form1.PictureDeluxe.Visible = False
                                                         End Sub)
                    InvokeOnControl(Form1.SeleccionImagen, Sub()
                                                               Form1.SeleccionImagen.Image = LoadImageFile(DirectorioImg(0))
                                                           End Sub)
                    InvokeOnControl(Form1.SeleccionNombre, Sub()
                                                               Form1.SeleccionNombre.Text = TextBox1.Text
                                                           End Sub)
                Catch
                End Try
                ' Visible is set to False and then to True, so the tile ends up visible whatever
                ' its state was before.
                InvokeOnControl(Nombre, Sub()
                                            Nombre.Visible = False
                                        End Sub)
                InvokeOnControl(Nombre, Sub()
                                            Nombre.Visible = True
                                        End Sub)
                InvokeOnControl(NombreLabel, Sub()
                                                 NombreLabel.Text = TextBox1.Text
                                             End Sub)
                InvokeOnControl(NombreLabel, Sub()
                                                 NombreLabel.Text = TextBox1.Text
                                             End Sub)

                ' Cleared so that closing again without another click in the name box does not
                ' rewrite the file.
                GuardarCambios = False
            End If
        Catch ex As Exception
            ShowMessageBox("Exception occurred: " & ex.Message, "Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Me.Close()

    End Sub
    ''' <summary>
    ''' Applies the icon picked from the main window (Form1.nombreicono) to the selected instance
    ''' through OK, keeping the instance's name.
    ''' </summary>
    Public Sub AplicarIcono()
        ' Takes the selected button number from the main form and builds the instance's system
        ' path from it. TextBox1 is filled from the tile label, so the save writes the current
        ' name back unchanged and only the icon changes.
        NumeroInstancia = Form1.NumeroBotonSeleccionado
        InstanciaSelecSystem = Form1.UbicacionActualApp & StringResolver.GetString(1216400024)
        TextBox1.Text = Form1.XtraScrollableControl1.Controls("l_p" & CStr(NumeroInstancia)).Text
        GuardarCambios = True
        ' Calls the OK handler directly with e set to Nothing; that handler never reads e. Because
        ' the handler ends with Me.Close, this form is closed when AplicarIcono returns.
        BackstageViewButtonItem2_ItemClick(BackstageViewOk, Nothing)
    End Sub
    ''' <summary>
    ''' Any click in the name box marks the form for saving, even if the text is not edited.
    ''' </summary>
    Private Sub TextBox1_Click(sender As Object, e As EventArgs) Handles TextBox1.Click
        GuardarCambios = True
    End Sub
#Region "Pestanna Forges"
    Private Sub BackstageViewTabItem2_ItemPressed(sender As Object, e As BackstageViewItemEventArgs) Handles BackstageViewTabItem2.ItemPressed
        ' Starts a loader scan only when the worker is idle, so pressing the tab during a scan
        ' does not start a second one.
        If BackgroundWorker10.IsBusy <> True Then
            BackgroundWorker10.RunWorkerAsync()
        End If
    End Sub
    ''' <summary>
    ''' Each subfolder of LoaderVersions becomes one grid row made of an image and the folder name.
    ''' If the folder is missing or empty, a single "No_Info_Load" row with the error picture is
    ''' shown instead. All control changes go through InvokeOnControl because this runs on the
    ''' worker thread.
    ''' </summary>
    Private Sub BackgroundWorker10_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker10.DoWork
        InvokeOnControl(GridControl5, Sub()
                                          GridControl5.DataSource = Nothing

                                      End Sub)

        ' GetData supplies the table columns; the rows added here fill only the first two of them.
        Dim DataTable As DataTable = GetData()

        ' Kept disabled until a row click, because NombreForge only names a folder after
        ' GridView3_RowClick has set it.
        InvokeOnControl(BotonDelForge, Sub()
                                           BotonDelForge.Enabled = False
                                       End Sub)


        'SUBRUTINA PARA DETECTAR FORGES DEL JUGADOR
        Dim dir As String = InstanciaSelec & "\.minecraft\LoaderVersions"
        If My.Computer.FileSystem.DirectoryExists(dir) Then
            Dim info As New IO.DirectoryInfo(dir)
            Dim subdirs() As IO.DirectoryInfo = info.GetDirectories()
            For Each subdir In subdirs
                DataTable.Rows.Add(pic_grid_forgemods(), subdir.Name)
            Next subdir
        End If

        If DataTable.Rows.Count > 0 Then
            InvokeOnControl(GridControl5, Sub()
                                              GridControl5.DataSource = DataTable
                                          End Sub)
        Else
            DataTable.Rows.Add(pic_grid_forge_error(), "No_Info_Load")
            InvokeOnControl(GridControl5, Sub()
                                              GridControl5.DataSource = DataTable
                                          End Sub)

        End If

    End Sub


    Private Sub BackgroundWorker10_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker10.RunWorkerCompleted

    End Sub
    Private Sub GridView3_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridView3.RowClick
        Try
            ' RowClickEventArgs derives from MouseEventArgs, which is why e can be assigned here
            ' to read the clicked button. Any exception, such as a missing cell value on ToString,
            ' is swallowed, and the button state is left as it was.
            Dim RightC As MouseEventArgs = e
            ' The name column holds the loader folder name. The "No_Info_Load" placeholder is
            ' excluded so the delete button never targets it.
            NombreForge = GridView3.GetRowCellValue(e.RowHandle, StringResolver.GetString(1216359673)).ToString

            If NombreForge <> "No_Info_Load" Then
                InvokeOnControl(BotonDelForge, Sub()
                                                   BotonDelForge.Enabled = True
                                               End Sub)

                If RightC.Button = Windows.Forms.MouseButtons.Right Then
                    ' BeginInvoke queues the popup, so the menu opens after the current click
                    ' handling has finished.
                    BarManager1.Form.BeginInvoke(New MethodInvoker(Sub() PopupMenu3.ShowPopup(MousePosition)))

                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub BotonDelForge_Click(sender As Object, e As EventArgs) Handles BotonDelForge.Click, BarButtonItem4.ItemClick
        Try
            InvokeOnControl(BotonDelForge, Sub()
                                               BotonDelForge.Enabled = False
                                           End Sub)
            ' NombreForge comes from the last row click. The folder is removed through
            ' DeleteDirectoryToRecycleBin, and then the list is scanned again so the row
            ' disappears.
            Dim dir As String = InstanciaSelec & "\.minecraft\LoaderVersions\" & NombreForge
            DeleteDirectoryToRecycleBin(dir)
            If BackgroundWorker10.IsBusy Then BackgroundWorker10.CancelAsync()
            BackgroundWorker10.RunWorkerAsync()
        Catch ex As Exception
            ShowMessageBox("Exception occurred: " & ex.Message, "Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub BotonInstallForge_Click(sender As Object, e As EventArgs) Handles BotonInstallForge.Click
        ' ShowDialog blocks until the install dialog closes. Only when ForgeResult is True are the
        ' loader list rescanned and BackgroundWorker1 restarted.
        FormForgeWebModificar.ShowDialog()
        If ForgeResult = True Then
            If BackgroundWorker10.IsBusy Then BackgroundWorker10.CancelAsync()
            BackgroundWorker10.RunWorkerAsync()
            If BackgroundWorker1.IsBusy Then BackgroundWorker1.CancelAsync()
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub
#End Region

#Region "Pestanna Mods"

    Private Sub BackstageViewTabItem3_ItemPressed(sender As Object, e As BackstageViewItemEventArgs) Handles BackstageViewTabItem3.ItemPressed
    End Sub
    Private Sub ComboModsCarpeta_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboModsCarpeta.SelectedIndexChanged

        ' Requests cancellation, then pumps messages until the worker has stopped. This keeps
        ' RunWorkerAsync from being called on a busy worker while the UI still responds.
        If BackgroundWorker2.IsBusy Then BackgroundWorker2.CancelAsync()
        Do While BackgroundWorker2.IsBusy : Application.DoEvents() : Loop
        BackgroundWorker2.RunWorkerAsync()

    End Sub
    Private Sub BackgroundWorker2_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        ' The combo item is a path relative to the instance's game folder, with "/" turned into
        ' "\"; for example, "mods/extra" becomes "...\mods\extra".
        Dim RutaMods As String = InstanciaSelec & "\.minecraft\" & ComboModsCarpeta.SelectedItem.ToString.Replace("/", "\")
        Try
            ' A missing folder gives one placeholder row and a count of "0", and the scan returns
            ' without creating the folder; SimpleButton2_Click creates it when needed.
            If Not My.Computer.FileSystem.DirectoryExists(RutaMods) Then
                Dim DataTable As DataTable = GetData()
                DataTable.Rows.Add(pic_grid_forge_error(), "No_Info_Load", Nothing)
                InvokeOnControl(GridControl1, Sub()
                                                  GridControl1.DataSource = DataTable
                                              End Sub)
                InvokeOnControl(LabelModsCount, Sub()
                                                    LabelModsCount.Text = "0"
                                                End Sub)
                Return

            End If

            Dim TamañoArchivoInt As Long = 0
            Dim TamañoArchivoString As String

            Dim di As New IO.DirectoryInfo(RutaMods)
            Dim afiles() As IO.FileInfo
            Dim jarfiles() As IO.FileInfo
            Dim disableFiles() As IO.FileInfo

            ' On Windows a three-letter pattern also matches longer extensions, so the ".jarr"
            ' files listed below are kept out here.
            afiles = di.GetFiles("*.jar").Where(Function(f) f.Extension.Equals(".jar", StringComparison.OrdinalIgnoreCase)).ToArray()
            jarfiles = di.GetFiles("*.jarr")
            disableFiles = di.GetFiles("*.jar.disable")

            TamañoArchivoString = Nothing
            Dim DataTable2 As DataTable = GetData()
            Dim DataTable3 As DataTable = GetData()

            ' The grid is cleared and then shows a single row with the pic_grid_correcto picture
            ' while the file list is built; DataTable2 replaces it at the end.
            InvokeOnControl(GridControl1, Sub()
                                              GridControl1.DataSource = Nothing
                                          End Sub)

            DataTable3.Rows.Add(pic_grid_correcto(), Nothing, Nothing)


            InvokeOnControl(GridControl1, Sub()
                                              GridControl1.DataSource = DataTable3
                                          End Sub)


            Dim listmods As New List(Of String)

            ' modsjson.json holds text that is appended to Form1.JsonIndividual and downloaded.
            ' The nombre of every dev entry in every version is added to listmods. A result of
            ' Nothing or "Vacio" leaves listmods empty.
            Dim modsjsondir As String = InstanciaSelec & "\modsjson.json"
            If My.Computer.FileSystem.FileExists(modsjsondir) Then

                Dim JTypeString As String
                JTypeString = ReadFileText(modsjsondir)

                Dim json As String
                json = DownloadText(Form1.JsonIndividual & JTypeString)

                If json <> Nothing AndAlso json <> "Vacio" Then
                    Dim data = JsonConvert.DeserializeObject(Of UpdateModpack)(json)

                    For Each i2 As Versiones In data.versiones

                        For Each i3 As Devmods In i2.dev
                            listmods.Add(i3.nombre)

                        Next
                    Next
                End If
            End If

            For Each fi As IO.FileInfo In afiles

                TamañoArchivoInt = fi.Length
                TamañoArchivoString = roundObjectSize(TamañoArchivoInt.ToString)


                ' List.Contains compares with exact, case-sensitive string equality. A file whose
                ' name is in listmods gets the pic_grid_checked picture; any other file shows the
                ' icon the shell associates with its path.
                If listmods.Contains(fi.Name) = False Then
                    DataTable2.Rows.Add(System.Drawing.Icon.ExtractAssociatedIcon(fi.FullName).ToBitmap(), fi.Name, TamañoArchivoString)

                Else
                    DataTable2.Rows.Add(pic_grid_checked(), fi.Name, TamañoArchivoString)

                End If
            Next


            For Each fi1 As IO.FileInfo In jarfiles
                TamañoArchivoInt = fi1.Length
                TamañoArchivoString = roundObjectSize(TamañoArchivoInt.ToString)

                If listmods.Contains(fi1.Name) = False Then

                    DataTable2.Rows.Add(System.Drawing.Icon.ExtractAssociatedIcon(fi1.FullName).ToBitmap(), fi1.Name, TamañoArchivoString)

                Else
                    DataTable2.Rows.Add(pic_grid_checked(), fi1.Name, TamañoArchivoString)

                End If
            Next

            ' Disabled files get pic_grid_unchecked whether or not their name is in listmods.
            For Each fi2 As IO.FileInfo In disableFiles
                TamañoArchivoInt = fi2.Length
                TamañoArchivoString = roundObjectSize(TamañoArchivoInt.ToString)
                DataTable2.Rows.Add(pic_grid_unchecked(), fi2.Name, TamañoArchivoString)
            Next




            ' The count is read from GridView1 after the new DataSource is set; for example, two
            ' .jar files, one .jarr file and one .jar.disable file show "4".
            If DataTable2.Rows.Count > 0 Then
                InvokeOnControl(GridControl1, Sub()
                                                  GridControl1.DataSource = DataTable2
                                              End Sub)


                InvokeOnControl(LabelModsCount, Sub()
                                                    LabelModsCount.Text = GridView1.RowCount.ToString
                                                End Sub)
            Else
                DataTable2.Rows.Add(pic_grid_forge_error(), "No_Info_Load", Nothing)
                InvokeOnControl(GridControl1, Sub()
                                                  GridControl1.DataSource = DataTable2
                                              End Sub)

                InvokeOnControl(LabelModsCount, Sub()
                                                    LabelModsCount.Text = "0"
                                                End Sub)
            End If

        Catch ex As Exception
            ShowMessageBox("Exception occurred: " & ex.Message, "Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub GridView1_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridView1.RowClick
        Try
            Dim RightC As MouseEventArgs = e


            ' The name column key is the same StringResolver key used by the loader grid and by
            ' the rename handlers below.
            NombreModDesactivar = GridView1.GetRowCellValue(e.RowHandle, StringResolver.GetString(1216359673)).ToString

            If NombreModDesactivar <> "No_Info_Load" Then
                InvokeOnControl(BotonDelMod, Sub()
                                                 BotonDelMod.Enabled = True
                                             End Sub)


                ' Only names that contain ".jar.disable" count as disabled; ".jar" and ".jarr"
                ' files get PopupMenu1 and the disable button.
                If NombreModDesactivar.Contains(".jar.disable") Then


                    If RightC.Button = Windows.Forms.MouseButtons.Right Then

                        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub() PopupMenu2.ShowPopup(MousePosition)))

                    End If


                    InvokeOnControl(BotonActMod, Sub()
                                                     BotonActMod.Enabled = True
                                                 End Sub)
                    InvokeOnControl(BotonDesMod, Sub()
                                                     BotonDesMod.Enabled = False
                                                 End Sub)

                Else

                    If RightC.Button = Windows.Forms.MouseButtons.Right Then

                        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub() PopupMenu1.ShowPopup(MousePosition)))

                    End If


                    InvokeOnControl(BotonActMod, Sub()
                                                     BotonActMod.Enabled = False
                                                 End Sub)
                    InvokeOnControl(BotonDesMod, Sub()
                                                     BotonDesMod.Enabled = True
                                                 End Sub)
                End If
            End If

        Catch ex As Exception
            ShowMessageBox("Exception occurred: " & ex.Message, "Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' The three buttons stay disabled until the next row click sets a new selection.
    ''' </summary>
    Private Sub BotonDesMod_Click(sender As Object, e As EventArgs) Handles BotonDesMod.Click, BarButtonItem1.ItemClick

        Try
            InvokeOnControl(BotonActMod, Sub()
                                             BotonActMod.Enabled = False
                                         End Sub)
            InvokeOnControl(BotonDesMod, Sub()
                                             BotonDesMod.Enabled = False
                                         End Sub)
            InvokeOnControl(BotonDelMod, Sub()
                                             BotonDelMod.Enabled = False
                                         End Sub)
            ' The folder is rebuilt from the instance folder and the combo selection, the same
            ' folder the list was read from.
            Dim Carpetas As String = InstanciaSelec & "\.minecraft\" & ComboModsCarpeta.SelectedItem.ToString.Replace("/", "\") & "\"

            Dim Nombre2 As String = NombreModDesactivar & ".disable"

            Dim file_in As String = Carpetas & NombreModDesactivar
            Dim file_dis As String = Carpetas & NombreModDesactivar & ".disable"
            ' Appends ".disable" to the name, turning "x.jar" into "x.jar.disable" and overwriting
            ' any file that already has that name. The focused row is then updated in place
            ' instead of rescanning the folder.
            My.Computer.FileSystem.MoveFile(file_in, file_dis, True)
            With GridView1
                ' The first key names the picture column and the second the name column; both are
                ' the focused row's cells.
                .SetRowCellValue(.FocusedRowHandle, StringResolver.GetString(1216359659), pic_grid_unchecked())
                .SetRowCellValue(.FocusedRowHandle, StringResolver.GetString(1216359673), Nombre2)
            End With
        Catch ex As Exception
            ShowMessageBox("Exception occurred: " & ex.Message, "Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub BotonActMod_Click(sender As Object, e As EventArgs) Handles BotonActMod.Click, BarButtonItem2.ItemClick
        Try
            InvokeOnControl(BotonActMod, Sub()
                                             BotonActMod.Enabled = False
                                         End Sub)
            InvokeOnControl(BotonDesMod, Sub()
                                             BotonDesMod.Enabled = False
                                         End Sub)
            InvokeOnControl(BotonDelMod, Sub()
                                             BotonDelMod.Enabled = False
                                         End Sub)
            Dim Carpetas As String = InstanciaSelec & "\.minecraft\" & ComboModsCarpeta.SelectedItem.ToString.Replace("/", "\") & "\"
            ' Removes the suffix, so "x.jar.disable" becomes "x.jar". The row picture becomes
            ' pic_grid_enabled, which stays until the next scan picks the shell icon or
            ' pic_grid_checked again.
            Dim Nombre2 As String = NombreModDesactivar.Replace(".jar.disable", ".jar")
            Dim file_in As String = Carpetas & NombreModDesactivar
            Dim file_dis As String = Carpetas & NombreModDesactivar.Replace(".jar.disable", ".jar")
            My.Computer.FileSystem.MoveFile(file_in, file_dis, True)
            With GridView1
                .SetRowCellValue(.FocusedRowHandle, StringResolver.GetString(1216359659), pic_grid_enabled())
                .SetRowCellValue(.FocusedRowHandle, StringResolver.GetString(1216359673), Nombre2)
            End With
        Catch ex As Exception
            ShowMessageBox("Exception occurred: " & ex.Message, "Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub BotonDelMod_Click(sender As Object, e As EventArgs) Handles BotonDelMod.Click, BarButtonItem3.ItemClick
        Try
            Dim Carpetas As String = InstanciaSelec & "\.minecraft\" & ComboModsCarpeta.SelectedItem.ToString.Replace("/", "\") & "\"
            ' The prompt shows the name with ".jar.disable" removed, so "x.jar.disable" appears as
            ' "x", while an enabled "x.jar" appears unchanged. The buttons are disabled only when
            ' the answer is Yes.
            If ShowMessageBox("Do you want to delete the mod " & vbCr & NombreModDesactivar.Replace(".jar.disable", Nothing) & "?", "Question", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                InvokeOnControl(BotonActMod, Sub()
                                                 BotonActMod.Enabled = False
                                             End Sub)
                InvokeOnControl(BotonDesMod, Sub()
                                                 BotonDesMod.Enabled = False
                                             End Sub)
                InvokeOnControl(BotonDelMod, Sub()
                                                 BotonDelMod.Enabled = False
                                             End Sub)

                ' File.Delete removes the file directly rather than sending it to the recycle bin.
                ' The scan then runs again to refresh the list and the count.
                File.Delete(Carpetas & NombreModDesactivar)
                If BackgroundWorker2.IsBusy Then BackgroundWorker2.CancelAsync()
                BackgroundWorker2.RunWorkerAsync()
            End If
        Catch ex As Exception
            ShowMessageBox("Exception occurred: " & ex.Message, "Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        ' Creates the folder first if it is missing; Process.Start with a folder path opens that
        ' folder in the shell.
        Dim ModsFolder As String = InstanciaSelec & "\.minecraft\" & ComboModsCarpeta.SelectedItem.ToString.Replace("/", "\")
        If My.Computer.FileSystem.DirectoryExists(ModsFolder) Then
            Process.Start(ModsFolder)
        Else
            Directory.CreateDirectory(ModsFolder)
            Process.Start(ModsFolder)
        End If
    End Sub


    Private Sub GridControl1_DragDrop(sender As Object, e As DragEventArgs) Handles GridControl1.DragDrop

        Try
            ' The dropped paths are kept in RutasMods, which BackgroundWorker11 reads. DragEnter
            ' accepts any data as Copy, and this Catch hides a failure to read file paths.
            RutasMods = CType(e.Data.GetData(System.Windows.Forms.DataFormats.FileDrop), String())
            If BackgroundWorker11.IsBusy Then BackgroundWorker11.CancelAsync()
            BackgroundWorker11.RunWorkerAsync()

        Catch
        End Try
    End Sub
    Private Sub GridControl1_DragEnter(sender As Object, e As DragEventArgs) Handles GridControl1.DragEnter
        Try
            e.Effect = System.Windows.Forms.DragDropEffects.Copy
        Catch
        End Try
    End Sub

    Private Sub BackgroundWorker11_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker11.DoWork
        Try
            ' The grid stays disabled while copying; BackgroundWorker11_RunWorkerCompleted enables
            ' it again.
            InvokeOnControl(GridControl1, Sub()
                                              GridControl1.Enabled = False

                                          End Sub)
            Dim i2 As String
            For Each i2 In RutasMods
                ' Paths without an extension, which includes most folders, are skipped. Each file
                ' is copied into the current mods folder under its own name, overwriting a file of
                ' the same name. An exception ends the whole loop silently, so files after a
                ' failing one are not copied.
                If Path.GetExtension(i2).ToLower.Length > 0 Then
                    Dim NombreArchivo As String = Path.GetFileName(i2)
                    Dim filepath As String = InstanciaSelec & "\.minecraft\" & ComboModsCarpeta.SelectedItem.ToString.Replace("/", "\") & "\" & NombreArchivo

                    My.Computer.FileSystem.CopyFile(i2, filepath, True)
                End If
            Next
        Catch

        End Try
    End Sub

    Private Sub BackgroundWorker11_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker11.RunWorkerCompleted
        ' Runs on the UI thread after copying ends. It waits for any running scan, then starts a
        ' new one so the copied files appear.
        If BackgroundWorker2.IsBusy Then BackgroundWorker2.CancelAsync()
        Do While BackgroundWorker2.IsBusy : Application.DoEvents() : Loop
        BackgroundWorker2.RunWorkerAsync()
        InvokeOnControl(GridControl1, Sub()
                                          GridControl1.Enabled = True

                                      End Sub)
    End Sub


    Private Sub BotonManager_Click(sender As Object, e As EventArgs) Handles BotonManager.Click
        ' The mod manager is modal. After it closes, the list is rescanned only if the worker is
        ' idle, and then UpdatePresence is called.
        FormModManager.ShowDialog()
        If BackgroundWorker2.IsBusy <> True Then
            BackgroundWorker2.RunWorkerAsync()
        End If
        UpdatePresence("Search mods in our repositories")
    End Sub

#End Region

#Region "Pestanna Saves"
    Private Sub BackstageViewTabItem4_ItemPressed(sender As Object, e As BackstageViewItemEventArgs) Handles BackstageViewTabItem4.ItemPressed
        ' Pumps messages until any earlier save scan ends. The grid then shows CreateDefaultRows
        ' while the new scan runs.
        Do While BackgroundWorker5.IsBusy : Application.DoEvents() : Loop
        InvokeOnControl(GridControl3, Sub()
                                          GridControl3.DataSource = CreateDefaultRows()
                                      End Sub)

        If BackgroundWorker5.IsBusy Then BackgroundWorker5.CancelAsync()
        BackgroundWorker5.RunWorkerAsync()
    End Sub
    Private Sub BackgroundWorker5_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker5.DoWork
        ' Builds parallel lists of name, formatted size and last write time, plus imgPictures,
        ' with one entry per world folder in the same order, so one index refers to the same world
        ' in each. The world folder is created if missing, so the scan then finds no worlds
        ' instead of failing.
        listaSaveNombre.Clear()
        listaSavePeso.Clear()
        listaSaveFecha.Clear()
        SaveNombre = Nothing
        Dim DirectorioWorld As String = InstanciaSelec & StringResolver.GetString(1216474194)
        If Not My.Computer.FileSystem.DirectoryExists(DirectorioWorld) Then Directory.CreateDirectory(DirectorioWorld)

        Dim SizeSave As Int64 = 0
        Dim SizeSaveString As String = Nothing
        Dim ContadorIcon As Int32 = 0
        Dim DirectorioSave As New IO.DirectoryInfo(DirectorioWorld)
        ' ReDim uses its argument as the upper bound, so with 4 world folders the array gets 5
        ' slots, and the last one stays Nothing.
        ReDim imgPictures(DirectorioSave.GetDirectories.Length)

        For Each subdir In DirectorioSave.GetDirectories

            ' The size is taken with GetDirectorySize (second argument True) and formatted by
            ' roundObjectSize, the same formatter the mod list uses.
            SizeSave = GetDirectorySize(DirectorioWorld & "\" & subdir.Name, True)
            SizeSaveString = roundObjectSize(SizeSave.ToString)

            listaSaveNombre.Add(subdir.Name)
            listaSavePeso.Add(SizeSaveString)
            listaSaveFecha.Add(subdir.LastWriteTime.ToString)

            If My.Computer.FileSystem.FileExists(DirectorioWorld & "\" & subdir.Name & "\icon.png") Then

                Dim RutaIcon As String = DirectorioWorld & "\" & subdir.Name & "\icon.png"
                ' imgPictures is indexed by ContadorIcon in step with the lists. It is sized above
                ' with one slot per world folder.
                imgPictures(ContadorIcon) = LoadImageFile(RutaIcon)



            Else

                ' A world without icon.png gets the image from CreateObjectCustom, so every
                ' scanned index has a picture.
                imgPictures(ContadorIcon) = CreateObjectCustom()
            End If
            ContadorIcon += 1

        Next
    End Sub

#End Region
End Class
