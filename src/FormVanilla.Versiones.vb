' Runs a dialog that creates a new game instance. On load it resets the name and icon fields and
' starts BackgroundLoad, which downloads the version manifest and fills ComboMC according to the
' release filter chosen in ComboRelease. Picking a version can start BackVersionesForge, which
' fills GridControl1 through MinecraftVersionLoader. Installing is split across workers:
' BackInstallVanilla's completion queues MinecraftVersionLoader.DownloadUrls into Downloader, and
' BgFinalVanilla creates the instance folders, writes the name, icon and date JSON files, and then
' fills a card in Form1. The workers share state through MinecraftVersionLoader's fields, and
' ErrorMessage carries failures: Load clears it, worker code sets it, and most RunWorkerCompleted
' handlers show it and close the form.
Imports Newtonsoft.Json
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports ValmeLio.Downloads.Classes
Imports System.Windows.Forms
Imports System.ComponentModel
Imports Newtonsoft.Json.Linq
Imports DevExpress.XtraDialogs
Imports Ionic.Zip
Imports System.Net.Http
Imports DevExpress.XtraEditors.Repository

Partial Public Class FormVanilla
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Puts the dialog back in its starting state: default icon name, placeholder text in both name
    ''' fields, first tab page, and the "Stable" filter. It then cancels any running loaders and
    ''' starts BackgroundLoad to fill the version list.
    ''' </summary>
    Private Sub FormVanilla_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' With this set to False, WinForms does not throw when a control is used off the
            ' thread that created it. The DoWork handlers below read ComboMC, ComboRelease and
            ' TextEditNombre directly from worker threads.
            Control.CheckForIllegalCrossThreadCalls = False
            ' BotonIcono_Click loads the new icon from rutaicono after the picker closes.
            ' nombreicono is the name BgFinalVanilla writes into the instance JSON and looks up in
            ' the icon library.
            Form1.rutaicono = Nothing
            Form1.nombreicono = "EmeraldOreRandomColors"

            ' Only BotonIcono_Click sets this back to True, after an icon loads without error.
            IconoModificado = False
            ' The completion handlers treat any value other than Nothing as a failure and close
            ' the form. A message left over from an earlier run would close the dialog as soon as
            ' BackgroundLoad finished.
            MinecraftVersionLoader.ErrorMessage = Nothing
            AppHelpers.InvokeOnControl(TabPane1, Sub()
                                                     TabPane1.SelectedPageIndex = 0
                                                 End Sub)

            AppHelpers.InvokeOnControl(ComboRelease, Sub()
                                                         ' BackgroundLoad_DoWork reads this selection to
                                                         ' decide which manifest entries go into ComboMC, so
                                                         ' it has to be set before the worker starts below.
                                                         ComboRelease.SelectedItem = "Stable"
                                                     End Sub)

            AppHelpers.InvokeOnControl(BotonIcono, Sub()
                                                       BotonIcono.Image = ImageResources.EmeraldOreRandomColors
                                                   End Sub)
            AppHelpers.InvokeOnControl(BotonIcono, Sub()
                                                       BotonIcono.Enabled = True
                                                   End Sub)
            AppHelpers.InvokeOnControl(Panel1, Sub()
                                                   Panel1.Visible = False
                                               End Sub)
            ' The placeholder is shown in italics; TextEditNombre_Click swaps it for bold only
            ' while the text still equals this exact string.
            AppHelpers.InvokeOnControl(TextEditNombre, Sub()
                                                           TextEditNombre.Font = New Font("Segoe UI", 9.75F, FontStyle.Italic)
                                                       End Sub)
            AppHelpers.InvokeOnControl(TextEditNombre, Sub()
                                                           ' This literal must match the one
                                                           ' TextEditNombre_Click compares against, or the
                                                           ' placeholder is never cleared on click.
                                                           TextEditNombre.Text = "Escribe el nombre"
                                                       End Sub)
            AppHelpers.InvokeOnControl(TextEditNombre, Sub()
                                                           TextEditNombre.Enabled = True
                                                       End Sub)
            AppHelpers.InvokeOnControl(TextEditNombre, Sub()
                                                           TextEditNombre.Focus()
                                                       End Sub)

            ' The C_ controls get the same reset as the controls above: hidden panel, default
            ' icon, italic placeholder, and enabled buttons.
            AppHelpers.InvokeOnControl(C_GifColores, Sub()
                                                         C_GifColores.Visible = False
                                                     End Sub)
            AppHelpers.InvokeOnControl(C_Panel1, Sub()
                                                     C_Panel1.Visible = False
                                                 End Sub)
            AppHelpers.InvokeOnControl(C_BotonIcono, Sub()
                                                         C_BotonIcono.Image = ImageResources.EmeraldOreRandomColors
                                                     End Sub)
            AppHelpers.InvokeOnControl(C_BotonIcono, Sub()
                                                         C_BotonIcono.Enabled = True
                                                     End Sub)
            AppHelpers.InvokeOnControl(C_TextEditNombre, Sub()
                                                             C_TextEditNombre.Font = New Font("Segoe UI", 9.75F, FontStyle.Italic)
                                                         End Sub)
            AppHelpers.InvokeOnControl(C_TextEditNombre, Sub()
                                                             C_TextEditNombre.Text = "Escribe el nombre"
                                                         End Sub)
            AppHelpers.InvokeOnControl(C_TextEditNombre, Sub()
                                                             C_TextEditNombre.Enabled = True
                                                         End Sub)
            AppHelpers.InvokeOnControl(C_TextEditNombre, Sub()
                                                             C_TextEditNombre.Focus()
                                                         End Sub)
            AppHelpers.InvokeOnControl(C_PictureEdit2, Sub()
                                                           C_PictureEdit2.Image = ImageResources.PreviewImage
                                                       End Sub)

            AppHelpers.InvokeOnControl(C_CrearNueva, Sub()
                                                         C_CrearNueva.Enabled = True
                                                     End Sub)
            AppHelpers.InvokeOnControl(C_OkCancelar, Sub()
                                                         C_OkCancelar.Enabled = True
                                                     End Sub)
            AppHelpers.UpdatePresence("NoDiscord")

            ' CancelAsync only sets CancellationPending, and none of the DoWork handlers in this
            ' file check it, so a worker that is already running still runs to its end.
            If BackgroundLoad.IsBusy Then
                BackgroundLoad.CancelAsync()
            End If

            If BackgroundVanilla.IsBusy Then
                BackgroundVanilla.CancelAsync()
            End If

            If BackgroundForge.IsBusy Then
                BackgroundForge.CancelAsync()
            End If

            If BackgroundPlataformas.IsBusy Then
                BackgroundPlataformas.CancelAsync()
            End If

            ' RunWorkerAsync throws InvalidOperationException while the worker is still busy. Here
            ' the empty Catch swallows that exception, and the list is not reloaded.
            BackgroundLoad.RunWorkerAsync()

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Fills ComboMC from the online manifest. First it disables the selection controls and clears
    ''' the old list and checkboxes, then it adds the version ids that pass the ComboRelease filter,
    ''' selects the first one, and re-enables the controls. If anything fails, only ErrorMessage is
    ''' set, and the completion handler reports it.
    ''' </summary>
    Private Sub BackgroundLoad_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundLoad.DoWork
        Try
            If AppHelpers.IsOnline Then
                ' Clears the platform value that ComboMC_SelectedValueChanged branches on, so a
                ' platform chosen earlier does not drive the reload below.
                Plataforma = Nothing

                AppHelpers.InvokeOnControl(GifColores, Sub()
                                                           GifColores.Visible = False
                                                       End Sub)
                AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                             GridControl1.DataSource = Nothing
                                                         End Sub)

                ' The combos, platform checkboxes and action buttons stay disabled while the list
                ' is rebuilt, so the user cannot act on a half-filled list.
                AppHelpers.InvokeOnControl(ComboMC, Sub()
                                                        ComboMC.Enabled = False
                                                    End Sub)
                AppHelpers.InvokeOnControl(ComboRelease, Sub()
                                                             ComboRelease.Enabled = False
                                                         End Sub)

                AppHelpers.InvokeOnControl(CheckVanilla, Sub()
                                                             CheckVanilla.Enabled = False
                                                         End Sub)
                AppHelpers.InvokeOnControl(CheckFabric, Sub()
                                                            CheckFabric.Enabled = False
                                                        End Sub)
                AppHelpers.InvokeOnControl(CheckForge, Sub()
                                                           CheckForge.Enabled = False
                                                       End Sub)
                AppHelpers.InvokeOnControl(CheckNeo, Sub()
                                                         CheckNeo.Enabled = False
                                                     End Sub)
                AppHelpers.InvokeOnControl(CheckQuilt, Sub()
                                                           CheckQuilt.Enabled = False
                                                       End Sub)

                AppHelpers.InvokeOnControl(CrearNueva, Sub()
                                                           CrearNueva.Enabled = False
                                                       End Sub)
                AppHelpers.InvokeOnControl(OkCancelar, Sub()
                                                           OkCancelar.Enabled = False
                                                       End Sub)

                AppHelpers.InvokeOnControl(ComboMC, Sub()
                                                        ' Clearing first means a change of release filter
                                                        ' replaces the list instead of adding to it.
                                                        ComboMC.Properties.Items.Clear()
                                                    End Sub)
                AppHelpers.InvokeOnControl(CheckVanilla, Sub()
                                                             CheckVanilla.CheckState = CheckState.Unchecked
                                                         End Sub)
                AppHelpers.InvokeOnControl(CheckFabric, Sub()
                                                            CheckFabric.CheckState = CheckState.Unchecked
                                                        End Sub)
                AppHelpers.InvokeOnControl(CheckForge, Sub()
                                                           CheckForge.CheckState = CheckState.Unchecked
                                                       End Sub)
                AppHelpers.InvokeOnControl(CheckNeo, Sub()
                                                         CheckNeo.CheckState = CheckState.Unchecked
                                                     End Sub)
                AppHelpers.InvokeOnControl(CheckQuilt, Sub()
                                                           CheckQuilt.CheckState = CheckState.Unchecked
                                                       End Sub)

                Dim Vanilla As String = AppHelpers.DownloadText("https://launchermeta.mojang.com/mc/game/version_manifest.json")

                ' In VB, comparing a String with = Nothing is also true for an empty string, so an
                ' empty download is handled like a failed one. Exit Sub leaves the controls
                ' disabled, but the completion handler then shows the message and closes the form.
                If Vanilla = Nothing Then
                    MinecraftVersionLoader.ErrorMessage = "No se puede conectar al servidor de versiones"
                    Exit Sub
                End If

                ' The manifest's versions list supplies the id and type of each entry used below.
                Dim VanillaConvert = JsonConvert.DeserializeObject(Of ViewModelFactory.Vanilla)(Vanilla)

                ' The SelectedItem is read directly from the worker thread. A value matching none
                ' of the three cases leaves ComboMC empty.
                Select Case ComboRelease.SelectedItem.ToString()
                    Case "Stable"
                        ' StartsWith keeps manifest order and tests only the prefix. For example,
                        ' an entry of type "release" is added, while "snapshot" and other types
                        ' are skipped.
                        For Each Version In VanillaConvert.versions
                            If Version.type.StartsWith("release") Then
                                AppHelpers.InvokeOnControl(ComboMC, Sub()
                                                                        ComboMC.Properties.Items.Add(Version.id)
                                                                    End Sub)
                            End If
                        Next

                    Case "Snapshot"
                        For Each Version In VanillaConvert.versions
                            If Version.type.StartsWith("snapshot") Then
                                AppHelpers.InvokeOnControl(ComboMC, Sub()
                                                                        ComboMC.Properties.Items.Add(Version.id)
                                                                    End Sub)
                            End If
                        Next

                    ' No filter is applied here, so every manifest entry is added, whatever its
                    ' type.
                    Case "All Versions"
                        For Each Version In VanillaConvert.versions
                            AppHelpers.InvokeOnControl(ComboMC, Sub()
                                                                    ComboMC.Properties.Items.Add(Version.id)
                                                                End Sub)
                        Next
                End Select

                ' When the filter matched nothing, the combo is left with no selection, and no
                ' SelectedValueChanged follows.
                If ComboMC.Properties.Items.Count > 0 Then
                    AppHelpers.InvokeOnControl(ComboMC, Sub()
                                                            ' Setting SelectedIndex raises SelectedValueChanged,
                                                            ' which runs ComboMC_SelectedValueChanged for the
                                                            ' first listed version.
                                                            ComboMC.SelectedIndex = 0
                                                        End Sub)
                End If

                ' Of the platform checkboxes, only CheckVanilla and CheckForge are re-enabled.
                ' CheckFabric, CheckNeo and CheckQuilt stay disabled after the load.
                AppHelpers.InvokeOnControl(ComboMC, Sub()
                                                        ComboMC.Enabled = True
                                                    End Sub)
                AppHelpers.InvokeOnControl(ComboRelease, Sub()
                                                             ComboRelease.Enabled = True
                                                         End Sub)
                AppHelpers.InvokeOnControl(CheckVanilla, Sub()
                                                             CheckVanilla.Enabled = True
                                                         End Sub)
                AppHelpers.InvokeOnControl(CheckForge, Sub()
                                                           CheckForge.Enabled = True
                                                       End Sub)
                AppHelpers.InvokeOnControl(CrearNueva, Sub()
                                                           CrearNueva.Enabled = True
                                                       End Sub)
                AppHelpers.InvokeOnControl(OkCancelar, Sub()
                                                           OkCancelar.Enabled = True
                                                       End Sub)
            Else
                ' No download is attempted when offline. The completion handler shows this message
                ' and closes the dialog.
                MinecraftVersionLoader.ErrorMessage = "No hay conexión a internet"
            End If

        Catch ex As Exception
            ' Any exception, such as a JSON parse failure, is reduced to its message, and the
            ' completion handler uses that to show the error and close the form.
            MinecraftVersionLoader.ErrorMessage = ex.Message
        End Try
    End Sub

    Private Sub BackgroundLoad_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundLoad.RunWorkerCompleted
        ' Because <> Nothing is false for an empty string too, only a non-empty message counts as
        ' a failure.
        If MinecraftVersionLoader.ErrorMessage <> Nothing Then
            AppHelpers.ShowMessageBox(MinecraftVersionLoader.ErrorMessage, "Error al cargar versiones", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the icon picker closes. The button then loads the image from
    ''' Form1.rutaicono. If that load throws, the empty Catch keeps the old image and leaves
    ''' IconoModificado False.
    ''' </summary>
    Private Sub BotonIcono_Click(sender As Object, e As EventArgs) Handles BotonIcono.Click
        Try
            FormIconUniversal.ShowDialog()
            AppHelpers.InvokeOnControl(BotonIcono, Sub()
                                                       BotonIcono.Image = AppHelpers.LoadImageFile(Form1.rutaicono)
                                                   End Sub)

            IconoModificado = True
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Only the first click on the untouched placeholder clears it and switches to bold. Later
    ''' clicks leave typed text alone. Focus reached by keyboard does not clear it.
    ''' </summary>
    Private Sub TextEditNombre_Click(sender As Object, e As EventArgs) Handles TextEditNombre.Click
        Try
            If TextEditNombre.Text = "Escribe el nombre" Then
                AppHelpers.InvokeOnControl(TextEditNombre, Sub()
                                                               TextEditNombre.Text = Nothing
                                                           End Sub)

                AppHelpers.InvokeOnControl(TextEditNombre, Sub()
                                                               TextEditNombre.Font = New Font("Segoe UI", 9.75F, FontStyle.Bold)
                                                           End Sub)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Each change of release filter rebuilds ComboMC through BackgroundLoad, which reads the new
    ''' SelectedItem.
    ''' </summary>
    Private Sub ComboRelease_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboRelease.SelectedValueChanged
        Try
            If BackgroundLoad.IsBusy Then
                BackgroundLoad.CancelAsync()
            End If
            BackgroundLoad.RunWorkerAsync()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' ComboMC is disabled while the selected version is dispatched by Plataforma. Only the case
    ''' compared with the StringResolver value starts work; the "Fabric", "Neo" and "Quilt" cases do
    ''' nothing.
    ''' </summary>
    Private Sub ComboMC_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboMC.SelectedValueChanged
        Try
            AppHelpers.InvokeOnControl(ComboMC, Sub()
                                                    ComboMC.Enabled = False
                                                End Sub)
            Select Case Plataforma
                Case "Fabric"

                Case StringResolver.GetString(1216358170)
                    If BackVersionesForge.IsBusy Then
                        BackVersionesForge.CancelAsync()
                    End If
                    ' RunWorkerAsync throws if the worker is still busy, so this loop waits on the
                    ' UI thread for the cancelled run to end. DoEvents keeps messages pumping,
                    ' which lets RunWorkerCompleted run meanwhile.
                    Do While BackVersionesForge.IsBusy : Application.DoEvents() : Loop
                    ' The worker reads ComboMC.SelectedItem itself, so it picks up the version
                    ' just selected.
                    BackVersionesForge.RunWorkerAsync()

                Case "Neo"

                Case "Quilt"

            End Select

        Catch
        End Try
        ' This sits outside the Try, so ComboMC is re-enabled even when the dispatch above throws.
        AppHelpers.InvokeOnControl(ComboMC, Sub()
                                                ComboMC.Enabled = True
                                            End Sub)
    End Sub

    ''' <summary>
    ''' Fills the version grid from the two combos, then re-enables the controls whether or not the
    ''' load succeeded. The completion handler decides from ErrorMessage whether to keep the form
    ''' open.
    ''' </summary>
    Private Sub BackgroundVanilla_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundVanilla.DoWork
        MinecraftVersionLoader.LoadVersionGrid(ComboMC, ComboRelease, GridControl1)

        AppHelpers.InvokeOnControl(ComboRelease, Sub()
                                                     ComboRelease.Enabled = True
                                                 End Sub)

        AppHelpers.InvokeOnControl(CheckVanilla, Sub()
                                                     CheckVanilla.Enabled = True
                                                 End Sub)
        AppHelpers.InvokeOnControl(CheckForge, Sub()
                                                   CheckForge.Enabled = True
                                               End Sub)
        AppHelpers.InvokeOnControl(CrearNueva, Sub()
                                                   CrearNueva.Enabled = True
                                               End Sub)
        AppHelpers.InvokeOnControl(OkCancelar, Sub()
                                                   OkCancelar.Enabled = True
                                               End Sub)
    End Sub

    ''' <summary>
    ''' On success, the grid is enabled and its first row focused. Otherwise the message is shown
    ''' and the dialog closes.
    ''' </summary>
    Private Sub BackgroundVanilla_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundVanilla.RunWorkerCompleted
        If MinecraftVersionLoader.ErrorMessage = Nothing Then
            Try
                AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                             GridControl1.Enabled = True
                                                         End Sub)
                AppHelpers.InvokeOnControl(GridControl1, Sub()
                                                             ' Row handle 0 is the first data row of GridView1.
                                                             ' The call is marshalled through GridControl1, the
                                                             ' control that hosts that view.
                                                             GridView1.FocusedRowHandle = 0
                                                         End Sub)
            Catch
            End Try
        Else
            AppHelpers.ShowMessageBox(MinecraftVersionLoader.ErrorMessage, "Error al cargar las versiones", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The completion handler builds the download from MinecraftVersionLoader.DownloadUrls,
    ''' InstallDirectory and SelectedVersion as they stand after this call.
    ''' </summary>
    Private Sub BackInstallVanilla_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackInstallVanilla.DoWork
        MinecraftVersionLoader.PrepareVersionDownload()
    End Sub

    ''' <summary>
    ''' Turns the prepared URL list into a Downloader batch that targets the version's game folder.
    ''' A failure in preparation closes the dialog. A failure while queuing or starting only shows a
    ''' message and leaves the form open.
    ''' </summary>
    Private Sub BackInstallVanilla_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackInstallVanilla.RunWorkerCompleted
        If MinecraftVersionLoader.ErrorMessage = Nothing Then
            Try
                With Downloader
                    ' Clearing first keeps files queued by an earlier install out of this batch.
                    .Files.Clear()
                    ' The same game folder the Forge path and the version installer download into.
                    .LocalDirectory = MinecraftVersionLoader.InstallDirectory & MinecraftVersionLoader.SelectedVersion & StringResolver.GetString(1216403910)
                    ' One DownloadFile is queued per URL, in list order. An empty list starts a
                    ' batch with no files.
                    For Each Url As String In MinecraftVersionLoader.DownloadUrls
                        .Files.Add(New FileDownloaderPRO.DownloadFile(Url))
                    Next
                    .Start()
                End With
            Catch ex As Exception
                AppHelpers.ShowMessageBox(ex.Message, "Error al descargar Minecraft", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            AppHelpers.ShowMessageBox(MinecraftVersionLoader.ErrorMessage, "Error al instalar Minecraft", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Finishes a new instance on disk: it creates the instance folder and its data folder, writes
    ''' the launch configuration, moves the marker file, and writes two JSON files (name and icon,
    ''' then creation date). It can also copy an Icons folder in. A failure while creating the
    ''' folders removes them and sets ErrorMessage for the completion handler.
    ''' </summary>
    Private Sub BgFinalVanilla_DoWork(sender As Object, e As DoWorkEventArgs) Handles BgFinalVanilla.DoWork
        ' Member access binds tighter than &, so the Replace calls act only on the time string. A
        ' time of 14:07:09 becomes 140709, while the date part keeps its separators, giving
        ' dd/MM/yyyy-140709.
        Dim ModpackBuildHash As String = Format(Now, "dd/MM/yyyy") & "-" & Format(Now, "HH:mm:ss").Replace(":", Nothing).Replace("/", Nothing)

        Try
            ' The instance folder and its data folder (name and icon) are what the main window lists.
            Directory.CreateDirectory(MinecraftVersionLoader.ForgeVersionUrl)
            Directory.CreateDirectory(MinecraftVersionLoader.OptifineVersionUrl)
            ' ForgeVersionUrl ends in the slot number, so the file name gets its own separator.
            ProfileWriter.WriteLaunchConfig(MinecraftVersionLoader.ForgeVersionUrl & "\Extraccion.zip", MinecraftVersionLoader.SelectedVersion)

            ' destino lies inside the download folder used by
            ' BackInstallVanilla_RunWorkerCompleted, in a further subfolder named after
            ' SelectedVersion. The marker therefore ends up beside the downloaded version files.
            Dim origen As String = MinecraftVersionLoader.InstallDirectory & MinecraftVersionLoader.SelectedVersion & "\NoEliminar.ini"
            Dim destino As String = MinecraftVersionLoader.InstallDirectory & MinecraftVersionLoader.SelectedVersion & StringResolver.GetString(1216403910) & MinecraftVersionLoader.SelectedVersion & "\NoEliminar.ini"
            ' overwrite:=True replaces a NoEliminar.ini already at the destination instead of
            ' failing. Nothing in the download makes the marker, so it is moved only when present.
            If File.Exists(origen) Then My.Computer.FileSystem.MoveFile(origen, destino, overwrite:=True)
        Catch ex As Exception
            ' CreateDirectory succeeds without error on a folder that already exists, so both
            ' folders are sent to the recycle bin whether or not this run created them.
            AppHelpers.DeleteDirectoryToRecycleBin(MinecraftVersionLoader.ForgeVersionUrl)
            AppHelpers.DeleteDirectoryToRecycleBin(MinecraftVersionLoader.OptifineVersionUrl)
            MinecraftVersionLoader.ErrorMessage = ex.Message
            ' Leaving here means no JSON is written. The completion handler shows ErrorMessage and
            ' closes the form.
            Exit Sub
        End Try

        '####################### JSON DEL ICONO Y TEXTO #######################
        If Form1.nombreicono = Nothing Then
            ' A cleared icon name falls back to the same default that FormVanilla_Load sets.
            Form1.nombreicono = "EmeraldOreRandomColors"
        End If


        ' If the name field was never clicked, the placeholder "Escribe el nombre" is saved as the
        ' name. The file is the one the main window reads the name and icon from.
        Dim jsonObject_IconAndText As New ViewModelFactory.ClassInfoInsta With {.Nombre = TextEditNombre.Text, .Icono = Form1.nombreicono}
        ' These writes sit outside the Try above, so a failure here does not trigger the folder
        ' cleanup.
        AppHelpers.WriteTextFile(MinecraftVersionLoader.OptifineVersionUrl & StringResolver.GetString(1216399603), JsonConvert.SerializeObject(jsonObject_IconAndText))
        '################### JSON DEL COMPLEMENTO ##################
        ' The instance's dates, read when it is played; developer is stored as JSON false.
        Dim jsonObject_Complement As New ViewModelFactory.DatosInstancia With {.creado = ModpackBuildHash, .jugado = StringResolver.GetString(1216399336), .developer = False}

        ' The dates file goes in the instance folder itself, while the name and icon file goes in
        ' its data folder.
        AppHelpers.WriteTextFile(MinecraftVersionLoader.ForgeVersionUrl & StringResolver.GetString(1216413031), JsonConvert.SerializeObject(jsonObject_Complement))

        ' 75 marks the files as written. BgFinalVanilla_RunWorkerCompleted raises it to 100.
        AppHelpers.InvokeOnControl(ProgressBarControl1, Sub()
                                                            ProgressBarControl1.EditValue = 75
                                                        End Sub)

        Try
            ' This applies only when Form1.Launcher holds the launcher name compared here.
            ' Profiles1 to Profiles3 are checked in order, and the first one with an Icons folder
            ' is copied. For example, if only Profiles2 and Profiles3 have one, Profiles2 is
            ' copied and Profiles3 is never looked at.
            If Form1.Launcher = "Modrinth Launcher" Then
                For i As Integer = 1 To 3
                    Dim index As String = i.ToString()

                    ' UbicacionActualApp is joined directly to "Profiles", so the folder tested
                    ' looks like <UbicacionActualApp>Profiles2\Icons.
                    If My.Computer.FileSystem.DirectoryExists(Form1.UbicacionActualApp & "Profiles" & index & "\Icons") Then
                        AppHelpers.InvokeOnControl(LabelEstado, Sub()
                                                                    LabelEstado.Text = "Moviendo icono de la tienda a la carpeta final"
                                                                End Sub)

                        Dim sourceDirectory As String = Form1.UbicacionActualApp & "Profiles" & index & "\Icons"
                        Dim destinationDirectory As String = MinecraftVersionLoader.ForgeVersionUrl & "\Icons"

                        ' With overwrite:=True, the copy merges into any existing Icons folder and
                        ' replaces files of the same name. A copy failure is ignored by the empty
                        ' Catch, and the instance is still created.
                        My.Computer.FileSystem.CopyDirectory(sourceDirectory, destinationDirectory, overwrite:=True)
                        Exit For
                    End If
                Next
            End If
        Catch
        End Try

        ' Sends an "Icons" event carrying the selected version under the key NombreTexto.
        Dim frm As New Dictionary(Of String, String) From {{"NombreTexto", MinecraftVersionLoader.SelectedVersion}}
        AnalyticsReporter.SendEvent("Icons", frm)

    End Sub
    ''' <summary>
    ''' Completes the dialog in the main window. It sets progress to 100 and reports any
    ''' ErrorMessage first. Otherwise it fills the card for slot MinecraftVersionLoader.Progress
    ''' with the icon and name, hides the dialog, optionally confirms, and closes it.
    ''' </summary>
    Private Sub BgFinalVanilla_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BgFinalVanilla.RunWorkerCompleted
        Try
            AppHelpers.InvokeOnControl(ProgressBarControl1, Sub()
                                                                ProgressBarControl1.EditValue = 100
                                                            End Sub)
            ' Progress selects the card slot in the main window, so a Progress of 3 targets
            ' "b_p3" and "l_p3". A name with no matching control gives Nothing from
            ' the Controls lookup. Both lookups run before the error check below.
            Dim AltCardImage As PictureEdit = CType(Form1.XtraScrollableControl1.Controls("b_p" & MinecraftVersionLoader.Progress), PictureEdit)
            Dim AltCardLabel As LabelControl = CType(Form1.XtraScrollableControl1.Controls("l_p" & MinecraftVersionLoader.Progress), LabelControl)

            If MinecraftVersionLoader.ErrorMessage <> Nothing Then
                AppHelpers.ShowMessageBox("Error al crear nueva versión como: " & MinecraftVersionLoader.ErrorMessage, "Fatal error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' The icon comes from the icon library; with no file of that name (or no library) the
            ' card shows the main window's default image.
            Dim AltCardImagePath As String = Nothing
            Try
                ' The first file GetFiles returns for the icon name with any extension is used,
                ' such as EmeraldOreRandomColors.png. With no match, indexing [0] throws, the
                ' empty Catch swallows it, and the path stays Nothing.
                AltCardImagePath = Directory.GetFiles(Form1.UbicacionActualApp & "\images\icon", Form1.nombreicono & ".*")(0)
            Catch
            End Try
            AppHelpers.InvokeOnControl(AltCardImage, Sub()
                                                         AltCardImage.Image = If(AltCardImagePath Is Nothing, My.Resources.Imagenn0, RutasIconos.IconoPeque(AltCardImagePath))
                                                     End Sub)
            ' The main window loads a selected card's picture from the path in its Tag.
            AppHelpers.InvokeOnControl(AltCardImage, Sub()
                                                         AltCardImage.Tag = AltCardImagePath
                                                     End Sub)
            AppHelpers.InvokeOnControl(AltCardImage, Sub()
                                                         AltCardImage.Visible = True
                                                     End Sub)
            AppHelpers.InvokeOnControl(AltCardImage, Sub()
                                                         AltCardImage.ToolTip = "Estado: Instalado"
                                                     End Sub)
            AppHelpers.InvokeOnControl(AltCardImage, Sub()
                                                         AltCardImage.Enabled = True
                                                     End Sub)
            AppHelpers.InvokeOnControl(AltCardLabel, Sub()
                                                         ' The card shows the same text that was saved as the
                                                         ' instance name, including the placeholder if the
                                                         ' field was never clicked.
                                                         AltCardLabel.Text = TextEditNombre.Text
                                                     End Sub)
            AppHelpers.InvokeOnControl(AltCardLabel, Sub()
                                                         AltCardLabel.Enabled = True
                                                         AltCardLabel.Visible = True
                                                     End Sub)
            ' Hiding first removes the dialog from view while the optional success message is up.
            Me.Hide()

            ' Comportamiento(7) is a text flag, and the confirmation appears only when it equals
            ' "TRUE".
            If Form1.Comportamiento(7) = "TRUE" Then
                AppHelpers.ShowMessageBox("¡Nuevo Modpack creado con exito!", "Chuleta", MessageBoxButtons.OK, MessageBoxIcon.None)
            End If
            Me.Close()
        Catch ex As Exception
            ' Errors raised here leave the dialog open, unlike the ErrorMessage branch above,
            ' which closes it.
            AppHelpers.ShowMessageBox(ex.Message, "Error al hacer la transferencia final", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BackgroundFabric_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundFabric.DoWork

    End Sub

    Private Sub BackgroundFabric_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundFabric.RunWorkerCompleted

    End Sub

    Private Sub BackgroundForge_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundForge.DoWork
        ' Fills ComboMC with the platform's versions. BackgroundForge_RunWorkerCompleted reports
        ' any ErrorMessage and closes the dialog.
        MinecraftVersionLoader.LoadForgeVersions(ComboMC)
    End Sub

    Private Sub BackgroundForge_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundForge.RunWorkerCompleted
        If MinecraftVersionLoader.ErrorMessage <> Nothing Then
            AppHelpers.ShowMessageBox(MinecraftVersionLoader.ErrorMessage, "Error al cargar versiones", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If
    End Sub

    Private Sub BackVersionesForge_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackVersionesForge.DoWork
        ' SelectedVersion is set before LoadRemoteVersions so it holds the version the user just
        ' chose. ComboMC needs a selection here, because ToString on a missing item throws.
        MinecraftVersionLoader.SelectedVersion = ComboMC.SelectedItem.ToString()
        MinecraftVersionLoader.LoadRemoteVersions(GridControl1)
        If MinecraftVersionLoader.ErrorMessage = Nothing Then
            AppHelpers.InvokeOnControl(ComboMC, Sub()
                                                    ComboMC.Enabled = True
                                                End Sub)
            AppHelpers.InvokeOnControl(ComboRelease, Sub()
                                                         ' ComboRelease stays disabled after a platform
                                                         ' version list loads, while ComboMC and the action
                                                         ' buttons come back.
                                                         ComboRelease.Enabled = False
                                                     End Sub)

            AppHelpers.InvokeOnControl(CheckVanilla, Sub()
                                                         CheckVanilla.Enabled = True
                                                     End Sub)
            AppHelpers.InvokeOnControl(CheckForge, Sub()
                                                       CheckForge.Enabled = True
                                                   End Sub)
            AppHelpers.InvokeOnControl(CrearNueva, Sub()
                                                       CrearNueva.Enabled = True
                                                   End Sub)
            AppHelpers.InvokeOnControl(OkCancelar, Sub()
                                                       OkCancelar.Enabled = True
                                                   End Sub)
        End If
    End Sub

    Private Sub BackVersionesForge_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackVersionesForge.RunWorkerCompleted
        If MinecraftVersionLoader.ErrorMessage <> Nothing Then
            AppHelpers.ShowMessageBox(MinecraftVersionLoader.ErrorMessage, "Error al cargar versiones", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Clears the shared download list before ResolveClientUrl runs, then adds OptifineLabel after
    ''' whatever that call leaves in it. This is the same list BackInstallVanilla_RunWorkerCompleted
    ''' turns into Downloader files.
    ''' </summary>
    Private Sub BackInstallForge_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackInstallForge.DoWork
        MinecraftVersionLoader.DownloadUrls.Clear()

        MinecraftVersionLoader.ResolveClientUrl()

        MinecraftVersionLoader.DownloadUrls.Add(MinecraftVersionLoader.OptifineLabel)
    End Sub

End Class
