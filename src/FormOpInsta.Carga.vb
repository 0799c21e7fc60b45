' Loads and drives the instance-management form. On open it copies the selected slot, paths and
' flags from Form1, resets the controls, picks the starting backstage tab and lists the top-level
' folders of the instance's game folder. BackgroundWorker1 then reads the slot's info JSON and
' launcher_profiles.json to fill the icon, name, dates, free-slot list and profile grid, and it is
' rerun after each profile change. A grid row click stores NombrePerfilSeleccionado, which the
' delete button consumes. Choosing a slot in ComboNumeroMover confirms the move and hands off to
' BackgroundWorker12, whose completion reports the result and closes the form.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel
Imports System.IO
Imports Newtonsoft.Json

Partial Public Class FormOpInsta
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Declared WithEvents. Load clears the items of its first gallery group, so the gallery needs
    ''' at least one group. Without one, the indexer throws, Load's catch reports it, and every
    ''' later setup step is skipped.
    ''' </summary>
    Private WithEvents GalleryControl1 As DevExpress.XtraBars.Ribbon.GalleryControl

    ''' <summary>
    ''' The whole body sits in one Try, so the first exception skips all remaining setup, including
    ''' the worker starts, and is shown in a single error box.
    ''' </summary>
    Private Sub FormOpInsta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            CheckForIllegalCrossThreadCalls = False

            AppHelpers.UpdatePresence("Abriendo la gestión de la instancia actual.")

            ' Slot number and paths are copied from Form1 at load time, and later changes in Form1
            ' do not reach this form until it loads again. InstanciaSelecSystem is only a prefix:
            ' BackgroundWorker1 and BackgroundWorker12 append a slot number to it to name a
            ' per-slot data folder.
            NumeroInstancia = Form1.NumeroBotonSeleccionado
            InstanciaSelec = Form1.InstanciaSelec
            InstanciaSelecSystem = Form1.UbicacionActualApp & StringResolver.GetString(1216400024)

            ' Cleared on every load so nothing from a previous opening counts as a pending change.
            ' Only ImageDemo_Click_1 sets GuardarCambios again.
            NombreScreen = Nothing
            GuardarCambios = False

            ' Grids 1 and 2 start empty, and grids 3 and 4 get the default rows. GridControl2 is
            ' filled later by BackgroundWorker1 with the profile rows.
            AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                         GridControl1.DataSource = Nothing
                                                     End Sub)
            AppHelpers.InvokeOnControl(GridControl2, Sub()
                                                         GridControl2.DataSource = Nothing
                                                     End Sub)
            AppHelpers.InvokeOnControl(GridControl3, Sub()
                                                         GridControl3.DataSource = ViewModelFactory.CreateDefaultRows()
                                                     End Sub)
            AppHelpers.InvokeOnControl(GridControl4, Sub()
                                                         GridControl4.DataSource = ViewModelFactory.CreateDefaultRows()
                                                     End Sub)
            AppHelpers.InvokeOnControl(LabelNumeroMover, Sub()
                                                             LabelNumeroMover.Text = "Mover instancia (" & NumeroInstancia & ")"
                                                         End Sub)
            ' The move combo stays empty and disabled until BackgroundWorker1 rebuilds the
            ' free-slot list and enables it, so no move can be picked from stale entries.
            AppHelpers.InvokeOnControl(ComboNumeroMover, Sub()
                                                             ComboNumeroMover.Properties.Items.Clear()
                                                         End Sub)
            AppHelpers.InvokeOnControl(ComboNumeroMover, Sub()
                                                             ComboNumeroMover.Enabled = False
                                                         End Sub)
            AppHelpers.InvokeOnControl(PictureEdit1, Sub()
                                                         PictureEdit1.Image = Nothing
                                                     End Sub)
            AppHelpers.InvokeOnControl(GalleryControl1, Sub()
                                                            GalleryControl1.Gallery.Groups(0).Items.Clear()
                                                        End Sub)
            AppHelpers.InvokeOnControl(ImageDemo, Sub()
                                                      ImageDemo.Image = ImageResources.ImagenDeFondoMods
                                                  End Sub)
            AppHelpers.InvokeOnControl(TextBox1, Sub()
                                                     TextBox1.Text = Nothing
                                                 End Sub)
            AppHelpers.InvokeOnControl(LabelCreacion, Sub()
                                                          LabelCreacion.Text = Nothing
                                                      End Sub)
            AppHelpers.InvokeOnControl(LabelEjecucion, Sub()
                                                           LabelEjecucion.Text = Nothing
                                                       End Sub)
            AppHelpers.InvokeOnControl(LabelModsCount, Sub()
                                                           LabelModsCount.Text = "Instalar Mods"
                                                       End Sub)
            ' The action buttons start disabled. Of these, only the profile delete button is
            ' enabled in this code, by GridView2_RowClick once a row with a key is clicked.
            AppHelpers.InvokeOnControl(BotonBorrarPerfil, Sub()
                                                              BotonBorrarPerfil.Enabled = False
                                                          End Sub)
            AppHelpers.InvokeOnControl(BotonCopiarCarpeta, Sub()
                                                               BotonCopiarCarpeta.Enabled = False
                                                           End Sub)
            AppHelpers.InvokeOnControl(BotonEliminarCarpeta, Sub()
                                                                 BotonEliminarCarpeta.Enabled = False
                                                             End Sub)
            AppHelpers.InvokeOnControl(BotonComprimirCarpeta, Sub()
                                                                  BotonComprimirCarpeta.Enabled = False
                                                              End Sub)
            AppHelpers.InvokeOnControl(BotonActMod, Sub()
                                                        BotonActMod.Enabled = False
                                                    End Sub)
            AppHelpers.InvokeOnControl(BotonDesMod, Sub()
                                                        BotonDesMod.Enabled = False
                                                    End Sub)
            AppHelpers.InvokeOnControl(BotonDelMod, Sub()
                                                        BotonDelMod.Enabled = False
                                                    End Sub)

            ' Cleared so that values left from an earlier opening of this form are not taken for
            ' this instance. nombreicono is refilled from the name file by BackgroundWorker1. A
            ' non-empty rutaicono in ImageDemo_Click_1 therefore means it was set after this form
            ' opened.
            Form1.rutaicono = Nothing
            Form1.nombreicono = Nothing

            ' The BotonDev image reflects Form1.InstaDev as it is at load. Case True and Case Else
            ' cover both Boolean values.
            Select Case Form1.InstaDev
                Case True
                    AppHelpers.InvokeOnControl(BotonDev, Sub()
                                                             BotonDev.ImageOptions.Image = ImageResources.BotonDevStop
                                                         End Sub)
                Case Else
                    AppHelpers.InvokeOnControl(BotonDev, Sub()
                                                             BotonDev.ImageOptions.Image = ImageResources.BotonDevStart
                                                         End Sub)
            End Select

            ' Form1.InstanciaModifi picks the backstage tab, 1 to 4, and any other value leaves
            ' the default tab. BeginInvoke posts the selection to the form's message queue, so it
            ' runs only after Load has returned.
            Select Case Form1.InstanciaModifi
                Case 1
                    Me.BarManager1.Form.BeginInvoke(New MethodInvoker(
                                 Sub()

                                     BackstageViewTabItem1.Selected = True

                                 End Sub))
                Case 2
                    Me.BarManager1.Form.BeginInvoke(New MethodInvoker(
                                 Sub()

                                     BackstageViewTabItem2.Selected = True

                                 End Sub))
                Case 3
                    Me.BarManager1.Form.BeginInvoke(New MethodInvoker(
                                 Sub()

                                     BackstageViewTabItem3.Selected = True

                                 End Sub))
                Case 4
                    Me.BarManager1.Form.BeginInvoke(New MethodInvoker(
                                 Sub()

                                     BackstageViewTabItem4.Selected = True

                                 End Sub))


                    ' Only tab 4 refills GridControl3 and starts BackgroundWorker5. The other tabs
                    ' leave BackgroundWorker5 idle.
                    AppHelpers.InvokeOnControl(GridControl3, Sub()
                                                                 GridControl3.DataSource = ViewModelFactory.CreateDefaultRows()
                                                             End Sub)

                    If BackgroundWorker5.IsBusy Then BackgroundWorker5.CancelAsync()
                    BackgroundWorker5.RunWorkerAsync()

            End Select

            ' Started whatever tab opens, so the icon, name, free slots and profile grid are
            ' always loaded.
            If BackgroundWorker1.IsBusy Then BackgroundWorker1.CancelAsync()
            BackgroundWorker1.RunWorkerAsync()

            ' Rebuilt from scratch on each load. Item 0 is the all-files entry, followed by one
            ' entry per top-level folder of the instance's game folder, in the order
            ' GetDirectories returns. SelectedIndex 0 below then selects the all-files entry.
            AppHelpers.InvokeOnControl(ComboModsCarpeta, Sub()
                                                             ComboModsCarpeta.Properties.Items.Clear()
                                                         End Sub)
            AppHelpers.InvokeOnControl(ComboModsCarpeta, Sub()
                                                             ComboModsCarpeta.Properties.Items.Add("Todos los archivos")
                                                         End Sub)

            ' The folder is created when missing so GetDirectories has something to read. A
            ' freshly created folder yields only the all-files entry.
            Dim Path As String = InstanciaSelec & "\.minecraft\"
            If My.Computer.FileSystem.DirectoryExists(Path) = False Then
                Directory.CreateDirectory(Path)
            End If
            Dim di As New IO.DirectoryInfo(Path)
            Dim diar1 As IO.DirectoryInfo() = di.GetDirectories()
            Dim dra As IO.DirectoryInfo

            For Each dra In diar1
                AppHelpers.InvokeOnControl(ComboModsCarpeta, Sub()
                                                                 ComboModsCarpeta.Properties.Items.Add(dra.Name)
                                                             End Sub)
            Next

            AppHelpers.InvokeOnControl(ComboModsCarpeta, Sub()
                                                             ComboModsCarpeta.SelectedIndex = 0
                                                         End Sub)

            ' Started last, after the folder list is filled. BgCargaMods waits for any running
            ' BackgroundWorker2 pass to end, and its completion handler then starts
            ' BackgroundWorker2 again.
            BgCargaMods.RunWorkerAsync()

            Exit Try

        Catch ex As Exception

            XtraMessageBox.Show("Error, no se pudo cargar está pantalla:" & vbNewLine & vbNewLine &
                                ex.Message, "Acceso denegado", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Runs on a background thread and touches controls only through InvokeOnControl. The empty
    ''' catch means the first failure, such as a missing or unparsable info or profiles file,
    ''' silently ends the pass. For example, if the info file fails, ComboNumeroMover is never
    ''' enabled and GifNumeroMover is never hidden.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Per-slot data lives in the instance data folder of slot NumeroInstancia, apart
            ' from the instance folder itself.
            Dim classInfoInsta As ViewModelFactory.ClassInfoInsta = JsonConvert.DeserializeObject(Of ViewModelFactory.ClassInfoInsta)(AppHelpers.ReadFileText(InstanciaSelecSystem &
                                                                                            NumeroInstancia &
                                                                                                StringResolver.GetString(1216399603)))

            Dim FilesIcon() As String = Directory.GetFiles(Form1.UbicacionActualApp &
                                                               "\images\icon\", classInfoInsta.Icono &
                                                                           ".*")

            ' GetFiles matches the icon by base name with any extension. With no match the
            ' default image stays and the later steps still run.
            If FilesIcon.Length > 0 Then
                ' When several files share the base name, the first one returned is used, and
                ' GetFiles gives no ordering guarantee.
                Dim RutaIconoDemo As String = FilesIcon(0)
                AppHelpers.InvokeOnControl(ImageDemo, Sub()
                                                          ImageDemo.Image = AppHelpers.LoadImageFile(RutaIconoDemo)
                                                      End Sub)
            End If
            ' Set from the info file even when no icon file was found, so Form1.nombreicono names
            ' the configured icon, not necessarily the one displayed.
            Form1.nombreicono = classInfoInsta.Icono

            AppHelpers.InvokeOnControl(TextBox1, Sub()
                                                     TextBox1.Text = classInfoInsta.Nombre()
                                                 End Sub)

            ' The creation and last-run texts come from Form1's fields, not from the info file
            ' read above.
            AppHelpers.InvokeOnControl(LabelCreacion, Sub()
                                                          LabelCreacion.Text = Form1.InstaCreado
                                                      End Sub)

            AppHelpers.InvokeOnControl(LabelEjecucion, Sub()
                                                           LabelEjecucion.Text = Form1.InstaJugado
                                                       End Sub)

            ' A slot is offered only when its data folder is absent. The instance folder is
            ' checked later, on selection. For example, with Total 5 and slots 1 and 3 in use, the
            ' list is 2, 4, 5. The list is rebuilt on every run.
            AppHelpers.InvokeOnControl(ComboNumeroMover, Sub()
                                                             ComboNumeroMover.Properties.Items.Clear()
                                                         End Sub)
            For i As Integer = 1 To Form1.Total

                If My.Computer.FileSystem.DirectoryExists(InstanciaSelecSystem & i) = False Then
                    AppHelpers.InvokeOnControl(ComboNumeroMover, Sub()
                                                                     ComboNumeroMover.Properties.Items.Add(i)
                                                                 End Sub)
                End If

            Next

            ' Enabled even when no slot is free, in which case the list is simply empty.
            AppHelpers.InvokeOnControl(ComboNumeroMover, Sub()
                                                             ComboNumeroMover.Enabled = True
                                                         End Sub)
            AppHelpers.InvokeOnControl(GifNumeroMover, Sub()
                                                           GifNumeroMover.Visible = False
                                                       End Sub)


            ' Cleared before the profile file is read, so a failure while reading or parsing it
            ' leaves the grid empty instead of showing rows from an earlier pass.
            AppHelpers.InvokeOnControl(GridControl2, Sub()
                                                         GridControl2.DataSource = Nothing
                                                     End Sub)

            ' The rows added below are filled by position as name, last version id and profile
            ' key, so the column order of the table from GetData3 has to match.
            Dim dt3 As DataTable = GetData3()


            ' Read from the instance folder itself, whereas the info file above comes from the
            ' per-slot data folder.
            Dim PerfilesInfo As ViewModelFactory.PerfilesInstancia = JsonConvert.DeserializeObject(Of ViewModelFactory.PerfilesInstancia)(AppHelpers.ReadFileText(InstanciaSelec &
                                                                                                  "\launcher_profiles.json"))

            For Each dictionaryItem As KeyValuePair(Of String, ViewModelFactory.NombrePerfil) In PerfilesInfo.profiles
                ' Profiles without a name are left out of the grid. The row click reads the
                ' profile key cell, and BotonBorrarPerfil_Click removes by that value as a key
                ' of profiles, so that cell has to carry this key.
                If Not dictionaryItem.Value.name = Nothing Then dt3.Rows.Add(dictionaryItem.Value.name(),
                                                                   dictionaryItem.Value.lastVersionId(),
                                                                   dictionaryItem.Key)
            Next

            AppHelpers.InvokeOnControl(GridControl2, Sub()
                                                         GridControl2.DataSource = dt3
                                                     End Sub)

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Raised on the UI thread after every pass, including failed ones, because DoWork swallows its
    ''' errors. It then moves focus to ImageDemo.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        AppHelpers.InvokeOnControl(ImageDemo, Sub()
                                                  ImageDemo.Focus()
                                              End Sub)
    End Sub

    ''' <summary>
    ''' Spins on its own thread, calling CancelAsync until BackgroundWorker2 stops reporting busy,
    ''' so the UI thread is not blocked while waiting. CancelAsync only requests a stop, so the loop
    ''' ends only when BackgroundWorker2's own pass ends.
    ''' </summary>
    Private Sub BgCargaMods_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BgCargaMods.DoWork
        Do While BackgroundWorker2.IsBusy = True
            BackgroundWorker2.CancelAsync()
        Loop
    End Sub

    ''' <summary>
    ''' Runs on the UI thread once the wait is over. If BackgroundWorker2 was started again in
    ''' between, RunWorkerAsync throws for a busy worker, and the empty catch drops this start.
    ''' </summary>
    Private Sub BgCargaMods_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BgCargaMods.RunWorkerCompleted
        Try
            BackgroundWorker2.RunWorkerAsync()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Stores the clicked row's profile key in NombrePerfilSeleccionado, the state
    ''' BotonBorrarPerfil_Click reads, and enables deletion only for a non-empty key. If reading the
    ''' cell throws, the catch keeps the previous key and button state.
    ''' </summary>
    Private Sub GridView2_RowClick(sender As Object, e As RowClickEventArgs) Handles GridView2.RowClick
        Try
            Dim NombrePerfil As String = GridView2.GetRowCellValue(e.RowHandle, StringResolver.GetString(1216359671)).ToString()
            NombrePerfilSeleccionado = NombrePerfil
            If Not NombrePerfil = Nothing Then
                AppHelpers.InvokeOnControl(BotonBorrarPerfil, Sub()
                                                                  BotonBorrarPerfil.Enabled = True
                                                              End Sub)
            Else
                AppHelpers.InvokeOnControl(BotonBorrarPerfil, Sub()
                                                                  BotonBorrarPerfil.Enabled = False
                                                              End Sub)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Disabled first, so a second click cannot act on the same key. After the reload, a new row
    ''' click is needed to enable it again.
    ''' </summary>
    Private Sub BotonBorrarPerfil_Click(sender As Object, e As System.EventArgs) Handles BotonBorrarPerfil.Click
        AppHelpers.InvokeOnControl(BotonBorrarPerfil, Sub()
                                                          BotonBorrarPerfil.Enabled = False
                                                      End Sub)
        Dim PathJsonPerfil As String = InstanciaSelec & "\launcher_profiles.json"

        Dim result As DialogResult = AppHelpers.ShowMessageBox("¿Deseas borrar el perfil seleccionado? ",
                                                               "RENSAVEL",
                                                               MessageBoxButtons.YesNo,
                                                               MessageBoxIcon.Question)

        If result = DialogResult.Yes Then

            ' Parsed without a target type, so the untyped JSON tree keeps every other property of
            ' the file, and only the chosen profile entry is dropped when the tree is written
            ' back. The indexer returns Nothing for an absent key, so a profile that is already
            ' gone causes no write.
            Dim PerfilesMinecraft = JsonConvert.DeserializeObject(AppHelpers.ReadFileText(PathJsonPerfil))

            If Not PerfilesMinecraft("profiles")(NombrePerfilSeleccionado) Is Nothing Then
                PerfilesMinecraft("profiles").Remove(NombrePerfilSeleccionado)
                AppHelpers.WriteTextFile(PathJsonPerfil, PerfilesMinecraft.ToString())
            End If

            ' Waits for any running pass to finish while pumping messages. This keeps
            ' RunWorkerAsync from being called on a busy worker and makes the reload read the file
            ' just written.
            If BackgroundWorker1.IsBusy Then BackgroundWorker1.CancelAsync()
            Do While BackgroundWorker1.IsBusy : Application.DoEvents() : Loop
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Handles BotonRestablecePerfiles. After ProfileWriter.ImportInstallations runs on the
    ''' instance folder, BackgroundWorker1 is restarted to refill the grid. Any exception from the
    ''' import or from the restart is shown in an error box.
    ''' </summary>
    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles BotonRestablecePerfiles.Click
        Try
            Dim result As DialogResult = AppHelpers.ShowMessageBox("¿Deseas restablecer los archivos del perfil seleccionado? ",
                                                                   "RENSAVEL",
                                                                   MessageBoxButtons.YesNo,
                                                                   MessageBoxIcon.Question)

            If result = DialogResult.Yes Then
                ProfileWriter.ImportInstallations(InstanciaSelec)
                If BackgroundWorker1.IsBusy Then BackgroundWorker1.CancelAsync()
                BackgroundWorker1.RunWorkerAsync()
            End If
        Catch ex As Exception
            AppHelpers.ShowMessageBox("Error: " &
                                      ex.Message,
                                      "RENSAVEL",
                                      MessageBoxButtons.OK,
                                      MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The combo items are slot numbers added by BackgroundWorker1, so SelectedItem converts
    ''' straight to an Integer.
    ''' </summary>
    Private Sub ComboNumeroMover_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboNumeroMover.SelectedIndexChanged
        Dim NumeroCarpeta As Integer = Convert.ToInt32(ComboNumeroMover.SelectedItem.ToString)
        ' Cleared before each attempt so BackgroundWorker12_RunWorkerCompleted reports only an
        ' error from this move.
        MsgErrorMover = Nothing
        ' Slots above 20 are refused while Form1.iconoInstancia is False. Picking 21 shows the
        ' limit message, opens a web page with the system's default handler and returns without
        ' moving anything. With iconoInstancia True, or with slot 20 or below, the checks
        ' continue.
        If NumeroCarpeta > 20 AndAlso Form1.iconoInstancia = False Then
            AppHelpers.ShowMessageBox("La carpeta ha alcanzado el límite de contenido.",
                                      "RENSAVEL",
                                      MessageBoxButtons.OK,
                                      MessageBoxIcon.Asterisk)

            Process.Start("https://descargas.example/instancias")
            Exit Sub
        End If

        ' The target instance folder for the slot must not exist and the current instance folder
        ' must. If either check fails, the selection is ignored with no message. The target path
        ' is built the same way BackgroundWorker12 builds it.
        If My.Computer.FileSystem.DirectoryExists(Form1.UbicacionActualApp & StringResolver.GetString(1216401877) & NumeroCarpeta) = False Then
            If My.Computer.FileSystem.DirectoryExists(InstanciaSelec) = True Then

                Dim result As DialogResult = AppHelpers.ShowMessageBox("¿Deseas mover la instancia al espacio " & NumeroCarpeta & "?",
                                                                       "RENSAVEL",
                                                                       MessageBoxButtons.YesNo,
                                                                       MessageBoxIcon.Question)

                If result = DialogResult.Yes Then
                    ' The combo is disabled right after the worker starts, before the UI thread
                    ' can process another selection. The SelectedItem that BackgroundWorker12
                    ' reads is therefore the slot just confirmed.
                    If BackgroundWorker12.IsBusy Then BackgroundWorker12.CancelAsync()
                    BackgroundWorker12.RunWorkerAsync()

                    AppHelpers.InvokeOnControl(ComboNumeroMover, Sub()
                                                                     ComboNumeroMover.Enabled = False
                                                                 End Sub)
                    AppHelpers.InvokeOnControl(GifNumeroMover, Sub()
                                                                   GifNumeroMover.Visible = True
                                                               End Sub)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads ComboNumeroMover.SelectedItem directly from the background thread and uses that one
    ''' slot number for both targets. For example, moving slot 3 to slot 5 moves the instance folder
    ''' to the slot-5 path and the data folder from InstanciaSelecSystem plus 3 to
    ''' InstanciaSelecSystem plus 5.
    ''' </summary>
    Private Sub BackgroundWorker12_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker12.DoWork
        Try

            ' The instance folder moves first and the per-slot data folder second. If the
            ' second move throws, the first has already happened and only MsgErrorMover reports
            ' it. With overwrite True, MoveDirectory merges into an existing target instead of
            ' failing.
            Dim UbicacionNuevaInstancia As String = Form1.UbicacionActualApp &
                                                                StringResolver.GetString(1216401877) &
                                                                ComboNumeroMover.SelectedItem.ToString

            My.Computer.FileSystem.MoveDirectory(InstanciaSelec, UbicacionNuevaInstancia, True)

            Dim InstanciaSelecSystemVieja As String = InstanciaSelecSystem &
                                                              NumeroInstancia
            Dim InstanciaSelecSystemNueva As String = InstanciaSelecSystem &
                                                              ComboNumeroMover.SelectedItem.ToString
            My.Computer.FileSystem.MoveDirectory(InstanciaSelecSystemVieja, InstanciaSelecSystemNueva, True)

        Catch ex As Exception
            MsgErrorMover = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. On an error the form closes after the message, without restarting
    ''' Form1's worker. On success Form1's BackgroundWorker1 is restarted so its next pass sees the
    ''' moved folders. The form is hidden before the confirmation box and closed once the box is
    ''' dismissed.
    ''' </summary>
    Private Sub BackgroundWorker12_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker12.RunWorkerCompleted

        If Not MsgErrorMover = Nothing Then
            AppHelpers.ShowMessageBox("Error: " & MsgErrorMover,
                                      "RENSAVEL",
                                      MessageBoxButtons.OK,
                                      MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If

        If Form1.BackgroundWorker1.IsBusy Then Form1.BackgroundWorker1.CancelAsync()
        Form1.BackgroundWorker1.RunWorkerAsync()
        Me.Hide()
        AppHelpers.ShowMessageBox("Su instancia se ha movido exitosamente",
                                  "RENSAVEL",
                                  MessageBoxButtons.OK,
                                  MessageBoxIcon.None)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens FormIconUniversal modally. GuardarCambios becomes True after every closing of the
    ''' dialog, even if no icon was chosen. Any exception ends the handler silently and leaves the
    ''' current image.
    ''' </summary>
    Private Sub ImageDemo_Click_1(sender As Object, e As EventArgs) Handles ImageDemo.Click
        Try
            FormIconUniversal.ShowDialog()
            GuardarCambios = True

            If Not Form1.rutaicono = Nothing Then
                AppHelpers.InvokeOnControl(ImageDemo, Sub()
                                                          ImageDemo.Image = AppHelpers.LoadImageFile(Form1.rutaicono)
                                                      End Sub)
            End If
        Catch
        End Try
    End Sub

End Class
