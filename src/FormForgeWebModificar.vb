Imports System.ComponentModel
Imports System.IO
Imports System.Threading
Imports Newtonsoft.Json
Imports DevExpress.XtraGrid.Views.Grid
Imports ValmeLio.Downloads.Classes

Public Class FormForgeWebModificar
    ''' <summary>
    ''' Holds the Text of the platform check box clicked last. Every Select Case in the form
    ''' dispatches by comparing it with those Text values, so each branch depends on the check boxes
    ''' keeping distinct captions.
    ''' </summary>
    Dim Plataforma As String
    ''' <summary>
    ''' The Pause, Resume and Stop buttons only forward to Downloader. Whether each button can be
    ''' clicked is kept in step by Downloader_StateChanged.
    ''' </summary>
    Private Sub BtnPause_Click(sender As Object, e As EventArgs) Handles btnPause.Click
        Downloader.Pause()
    End Sub

    Private Sub BtnResume_Click(sender As Object, e As EventArgs) Handles btnResume.Click
        Downloader.Resume()
    End Sub

    Private Sub BtnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        Downloader.Stop()
    End Sub

    ''' <summary>
    ''' A single downloader serves both the vanilla and the forge batches. Every caller clears Files
    ''' and resets LocalDirectory before Start, so nothing from a previous batch carries over. Its
    ''' events can arrive off the UI thread, which is why the handlers below go through
    ''' InvokeOnControl.
    ''' </summary>
    Private WithEvents Downloader As New FileDownloaderPRO(False)

    ''' <summary>
    ''' Copies the downloader's CanStop, CanPause and CanResume into the three buttons, so each
    ''' button is enabled only in states where that call applies.
    ''' </summary>
    Private Sub Downloader_StateChanged(sender As Object, e As EventArgs) Handles Downloader.StateChanged
        btnStop.Enabled = Downloader.CanStop
        btnPause.Enabled = Downloader.CanPause
        btnResume.Enabled = Downloader.CanResume
    End Sub
    Private Sub Downloader_CalculationFileSizesStarted(sender As Object, e As EventArgs) Handles Downloader.CalculationFileSizesStarted
        AppHelpers.InvokeOnControl(LabelTamaño, Sub() LabelTamaño.Text = "Revisando datos...")
    End Sub
    ''' <summary>
    ''' Shows which file is being sized out of the whole batch. For example, the third of five
    ''' queued files reads "3/5".
    ''' </summary>
    Private Sub Downloader_CalculationFileSize(sender As Object, fileNumber As Integer) Handles Downloader.CalculatingFileSize
        AppHelpers.InvokeOnControl(LabelTamaño, Sub() LabelTamaño.Text = String.Format("{0}/{1}", fileNumber, Downloader.Files.Count))
    End Sub
    ''' <summary>
    ''' On Error Resume Next skips any failing statement and goes on to the next one. A bad progress
    ''' update therefore never interrupts the download events.
    ''' </summary>
    Private Sub Downloader_ProgressChanged(sender As Object, e As EventArgs) Handles Downloader.ProgressChanged
        On Error Resume Next
        AppHelpers.InvokeOnControl(ProgressBarControl1, Sub() ProgressBarControl1.EditValue = CInt(Downloader.CurrentFilePercentage()))
        ' Builds two lines. The first is the bytes done over the file size, each formatted with
        ' two decimals, followed by the percentage. The second is the current speed per second.
        AppHelpers.InvokeOnControl(LabelVel, Sub() LabelVel.Text = String.Format("{0}/{1} ({2}%)", FileDownloaderPRO.FormatSizeBinary(Downloader.CurrentFileProgress, 2), FileDownloaderPRO.FormatSizeBinary(Downloader.CurrentFileSize, 2), Downloader.CurrentFilePercentage()) & vbLf & String.Format("Velocidad: {0}/sec", FileDownloaderPRO.FormatSizeBinary(Downloader.DownloadSpeed, 2)))
    End Sub

    ''' <summary>
    ''' Both the attempt and the start of a file write the same status text with the current file
    ''' name. The started event also resets the size label to zero over that file's total.
    ''' </summary>
    Private Sub Downloader_FileDownloadAttempting(sender As Object, e As EventArgs) Handles Downloader.FileDownloadAttempting
        AppHelpers.InvokeOnControl(LabelEstado, Sub() LabelEstado.Text = String.Format("Descargando Archivos... ⬇️" & vbLf & "Obteniendo Actualización: {0}", Downloader.CurrentFile.FileName))
    End Sub

    Private Sub Downloader_FileDownloadStarted(sender As Object, e As EventArgs) Handles Downloader.FileDownloadStarted
        AppHelpers.InvokeOnControl(LabelEstado, Sub() LabelEstado.Text = String.Format("Descargando Archivos... ⬇️" & vbLf & "Obteniendo Actualización: " & Downloader.CurrentFile.FileName))
        AppHelpers.InvokeOnControl(LabelTamaño, Sub() LabelTamaño.Text = String.Format("0/{0}", FileDownloaderPRO.FormatSizeBinary(Downloader.CurrentFileSize, 2)))
    End Sub
    ''' <summary>
    ''' Runs once per finished batch and branches on Plataforma. In the Forge branch it may queue a
    ''' second batch and return, and the Completed event of that batch re-enters this handler.
    ''' </summary>
    Private Sub Downloader_Completed(sender As Object, e As EventArgs) Handles Downloader.Completed
        ' Raised on the downloader's thread; the steps below open dialogs, hide and close forms and
        ' start the final workers, so they run on the form's thread.
        If Me.InvokeRequired Then
            Me.Invoke(New EventHandler(AddressOf Downloader_Completed), sender, e)
            Exit Sub
        End If
        AppHelpers.InvokeOnControl(LabelEstado, Sub() LabelEstado.Text = String.Format("Descarga Completa.✅" & vbLf & "Se Obtuvieron {0} Archivos.", Downloader.Files.Count.ToString))
        AppHelpers.InvokeOnControl(LabelTamaño, Sub() LabelTamaño.Text = Nothing)
        AppHelpers.InvokeOnControl(LabelVel, Sub() LabelVel.Text = "0  KB/seg")
        ' Fixed progress stages follow: 10 when a batch ends, 20 in the Forge branch and 75 in the
        ' vanilla final step, before the success path sets 100.
        AppHelpers.InvokeOnControl(ProgressBarControl1, Sub() ProgressBarControl1.EditValue = 10)

        ' ErrorMessage is shared by every worker on the form. Clearing it here means the final
        ' workers' completion handlers report only errors raised after this point.
        MinecraftVersionLoader.ErrorMessage = Nothing
        Select Case Plataforma
            Case CheckVanilla.Text
                If BgFinalVanilla.IsBusy Then
                    BgFinalVanilla.CancelAsync()
                End If
                ' BgFinalVanilla writes the profile and reports success. Its completion handler
                ' then closes the form.
                BgFinalVanilla.RunWorkerAsync()
            Case CheckFabric.Text

            Case CheckForge.Text
                ' This is the instance folder for the chosen version. The downloader's folder is
                ' this path plus the resolved suffix, the same one used at install time.
                Dim directorioinstancia As String = MinecraftVersionLoader.InstallDirectory & MinecraftVersionLoader.SelectedVersion
                AppHelpers.InvokeOnControl(ProgressBarControl1, Sub() ProgressBarControl1.EditValue = 20)
                ' The downloader saved the installer in its folder under the file's own name.
                Dim instalador As String = Path.Combine(directorioinstancia & StringResolver.GetString(1216403910), MinecraftVersionLoader.ServerUrl)
                ' The same size limit as the new-instance installer; a missing installer goes on to the notice below.
                If File.Exists(instalador) AndAlso My.Computer.FileSystem.GetFileInfo(instalador).Length <= CLng(Language.key1) Then
                    ' This branch covers an installer that is present and within the size limit.
                    ' The file is deleted and fetched again from the selected row's URL into the
                    ' same folder, and the next Completed event evaluates this check once more.
                    File.Delete(instalador)
                    ' The list is reduced to the single URL taken from the clicked grid row
                    ' (OptifineLabel), so only the installer is fetched again.
                    MinecraftVersionLoader.DownloadUrls.Clear()
                    MinecraftVersionLoader.DownloadUrls.Add(MinecraftVersionLoader.OptifineLabel)
                    With Downloader
                        .Files.Clear()
                        .LocalDirectory = directorioinstancia & StringResolver.GetString(1216403910)
                        For Each url In MinecraftVersionLoader.DownloadUrls
                            .Files.Add(New FileDownloaderPRO.DownloadFile(url))
                        Next
                        .Start()
                    End With
                    ' Nothing else happens on this pass. The rest of the Forge flow waits for the
                    ' next Completed event.
                    Exit Sub
                Else
                    ' This branch covers an installer over the size limit, or none at all. The
                    ' labels switch to the launch stage, and the file check below decides between
                    ' launching and closing.
                    AppHelpers.InvokeOnControl(LabelEstado, Sub() LabelEstado.Text = "Abriendo Instalador... ⌛️")
                    AppHelpers.InvokeOnControl(LabelTamaño, Sub() LabelTamaño.Text = Nothing)
                    AppHelpers.InvokeOnControl(LabelVel, Sub() LabelVel.Text = Nothing)

                    ' The profile file is written with fixed content only when it does not exist
                    ' yet, so an existing profile is left untouched.
                    If Not File.Exists(MinecraftVersionLoader.ForgeVersionUrl & StringResolver.GetString(1216357905)) Then
                        AppHelpers.WriteTextFile(MinecraftVersionLoader.ForgeVersionUrl & StringResolver.GetString(1216357905), StringResolver.GetString(1216357960))
                    End If

                    Dim Carpetainstancia As String = MinecraftVersionLoader.InstallDirectory & MinecraftVersionLoader.SelectedVersion & StringResolver.GetString(1216357955)
                    Dim Movercarpeta As String = MinecraftVersionLoader.InstallDirectory & MinecraftVersionLoader.SelectedVersion & StringResolver.GetString(1216403910) & MinecraftVersionLoader.SelectedVersion & StringResolver.GetString(1216357973)

                    ' A file in the instance folder, if present, is moved into the download folder
                    ' under a name that starts with the selected version. The True argument
                    ' overwrites any earlier copy.
                    If File.Exists(Carpetainstancia) Then My.Computer.FileSystem.MoveFile(Carpetainstancia, Movercarpeta, True)

                    Try
                        ' The installer is launched as a separate process. If it is absent, or the
                        ' launch throws, the user sees a notice and the form closes without
                        ' running the final step.
                        If My.Computer.FileSystem.FileExists(instalador) Then
                            Process.Start(instalador)
                        Else
                            AppHelpers.ShowMessageBox("El instalador no se instalo correctamente.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Me.Close()
                            Exit Sub
                        End If
                    Catch ex As Exception
                        AppHelpers.ShowMessageBox("Error: al abrir el instalador.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.Close()
                        Exit Sub
                    End Try

                    ' The three forms are hidden while FormInstalador is shown modally. ShowDialog
                    ' blocks until that form closes, and only then are they shown again and the
                    ' result read.
                    Form1.Hide()
                    FormOpInsta.Hide()
                    Me.Hide()
                    FormInstalador.ShowDialog()
                    Form1.Show()
                    FormOpInsta.Show()
                    Me.Show()
                    ' Form1.ForgeInstallerResult, read after the dialog closes, decides the
                    ' outcome. False ends the flow by closing the form, and True starts
                    ' BgFinalForge.
                    If Form1.ForgeInstallerResult = False Then
                        Me.Close()
                        Exit Sub
                    Else
                        If BgFinalForge.IsBusy Then
                            BgFinalForge.CancelAsync()
                        End If
                        BgFinalForge.RunWorkerAsync()
                    End If

                End If

            Case CheckNeo.Text

            Case CheckQuilt.Text
        End Select


    End Sub


    ''' <summary>
    ''' The cancel events set status text in order: cancelling first, then cleaning files, then
    ''' cancelled.
    ''' </summary>
    Private Sub Downloader_CancelRequested(sender As Object, e As EventArgs) Handles Downloader.CancelRequested
        AppHelpers.InvokeOnControl(LabelEstado, Sub() LabelEstado.Text = "Cancelando Descargas... ⌛️")
    End Sub
    Private Sub Downloader_DeletingFilesAfterCancel(sender As Object, e As EventArgs) Handles Downloader.DeletingFilesAfterCancel
        AppHelpers.InvokeOnControl(LabelEstado, Sub() LabelEstado.Text = "Limpiando Archivos... ⌛️")
    End Sub
    ''' <summary>
    ''' Resets the bar to 0 and both labels to a zero rate, ready for a fresh attempt.
    ''' </summary>
    Private Sub Downloader_Canceled(sender As Object, e As EventArgs) Handles Downloader.Canceled
        AppHelpers.InvokeOnControl(LabelEstado, Sub() LabelEstado.Text = "Descargas Canceladas. ❌")
        AppHelpers.InvokeOnControl(ProgressBarControl1, Sub() ProgressBarControl1.EditValue = 0)
        AppHelpers.InvokeOnControl(LabelVel, Sub() LabelVel.Text = "0  KB/seg")
        AppHelpers.InvokeOnControl(LabelTamaño, Sub() LabelTamaño.Text = "0  KB/seg")
    End Sub


    ''' <summary>
    ''' Derives every working path from Form1's selected button number before any worker starts. The
    ''' first version list is then loaded through BackgroundLoad.
    ''' </summary>
    Private Sub FormForge_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Allows the DoWork handlers to read control state directly from worker threads without a
        ' cross-thread exception. Examples are ComboRelease.SelectedItem, ComboMC.SelectedItem and
        ' CheckVanilla.CheckState.
        Control.CheckForIllegalCrossThreadCalls = False

        AppHelpers.UpdatePresence("Abriendo instalador de versiones.")

        ' The button number is appended to both base paths, so each number gets its own folder
        ' set. InstallDirectory is then built on top of the ForgeVersionUrl path.
        MinecraftVersionLoader.Progress = Form1.NumeroBotonSeleccionado
        MinecraftVersionLoader.ForgeVersionUrl = Form1.UbicacionActualApp & StringResolver.GetString(1216401877) & MinecraftVersionLoader.Progress
        MinecraftVersionLoader.OptifineVersionUrl = Form1.UbicacionActualApp & StringResolver.GetString(1216400024) & MinecraftVersionLoader.Progress
        MinecraftVersionLoader.InstallDirectory = MinecraftVersionLoader.ForgeVersionUrl & StringResolver.GetString(1216357859)
        MinecraftVersionLoader.ErrorMessage = Nothing

        AppHelpers.InvokeOnControl(ComboRelease, Sub() ComboRelease.SelectedItem = "Release")
        AppHelpers.InvokeOnControl(Panel1, Sub() Panel1.Visible = False)

        'ComboMC
        AppHelpers.InvokeOnControl(ComboMC, Sub() ComboMC.Enabled = False)
        AppHelpers.InvokeOnControl(GifColores, Sub() GifColores.Visible = False)
        ' The result reported back to FormOpInsta starts as False. Only a successful final worker
        ' sets it to True.
        FormOpInsta.ForgeResult = False
        Try
            ' Any list worker still running is asked to cancel before a new load starts.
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
            ' RunWorkerAsync raises an exception when the worker is still busy. The empty Catch
            ' discards it, so a load already in progress stays as it is.
            BackgroundLoad.RunWorkerAsync()
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Downloads the version manifest and fills ComboMC, filtered by the ComboRelease choice. The
    ''' controls are locked and reset first and unlocked at the end. Failures are left in
    ''' ErrorMessage for RunWorkerCompleted to show.
    ''' </summary>
    Private Sub BackgroundLoad_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundLoad.DoWork
        Try
            If AppHelpers.IsOnline Then
                'Empty Grid
                AppHelpers.InvokeOnControl(GifColores, Sub() GifColores.Visible = False)
                AppHelpers.InvokeOnControl(GridControl1, Sub() GridControl1.DataSource = Nothing)
                AppHelpers.InvokeOnControl(ComboMC, Sub() ComboMC.Enabled = False)
                AppHelpers.InvokeOnControl(ComboRelease, Sub() ComboRelease.Enabled = False)
                AppHelpers.InvokeOnControl(CheckVanilla, Sub() CheckVanilla.Enabled = False)
                AppHelpers.InvokeOnControl(CheckFabric, Sub() CheckFabric.Enabled = False)
                AppHelpers.InvokeOnControl(CheckForge, Sub() CheckForge.Enabled = False)
                AppHelpers.InvokeOnControl(CheckNeo, Sub() CheckNeo.Enabled = False)
                AppHelpers.InvokeOnControl(CheckQuilt, Sub() CheckQuilt.Enabled = False)
                AppHelpers.InvokeOnControl(BotonInstalar, Sub() BotonInstalar.Enabled = False)

                'Check box Reset
                AppHelpers.InvokeOnControl(ComboMC, Sub() ComboMC.Properties.Items.Clear())
                AppHelpers.InvokeOnControl(CheckVanilla, Sub() CheckVanilla.CheckState = CheckState.Unchecked)
                AppHelpers.InvokeOnControl(CheckFabric, Sub() CheckFabric.CheckState = CheckState.Unchecked)
                AppHelpers.InvokeOnControl(CheckForge, Sub() CheckForge.CheckState = CheckState.Unchecked)
                AppHelpers.InvokeOnControl(CheckNeo, Sub() CheckNeo.CheckState = CheckState.Unchecked)
                AppHelpers.InvokeOnControl(CheckQuilt, Sub() CheckQuilt.CheckState = CheckState.Unchecked)

                'Obtencion de datos
                Dim jsonhtml As String = AppHelpers.DownloadText(StringResolver.GetString(1216357647))
                ' In Visual Basic, comparing a String with Nothing through = treats Nothing as an
                ' empty string. An empty download therefore counts as a failure, just like a
                ' missing one.
                If jsonhtml = Nothing Then
                    MinecraftVersionLoader.ErrorMessage = "Error al obtener informacion de la pagina."
                    Exit Sub

                Else
                    ' Crea Jsons
                    Dim VanillaJson As ViewModelFactory.Vanilla = JsonConvert.DeserializeObject(Of ViewModelFactory.Vanilla)(jsonhtml)

                    'Carga datos en combobox
                    Select Case ComboRelease.SelectedItem.ToString
                        ' Filters the versions by their type prefix. Given entries typed
                        ' "release", "snapshot", "old_beta" and "old_alpha", Release adds only the
                        ' first and Beta only the third. Alpha adds all four, since it does not
                        ' test the type.
                        Case "Release"
                            For Each Version1 In VanillaJson.versions
                                If Version1.type.StartsWith("release") Then
                                    AppHelpers.InvokeOnControl(ComboMC, Sub() ComboMC.Properties.Items.Add(Version1.id))
                                End If
                            Next
                        Case "Beta"
                            For Each Version1 In VanillaJson.versions
                                If Version1.type.StartsWith("old_beta") Then
                                    AppHelpers.InvokeOnControl(ComboMC, Sub() ComboMC.Properties.Items.Add(Version1.id))
                                End If
                            Next
                        Case "Alpha"
                            For Each Version1 In VanillaJson.versions
                                AppHelpers.InvokeOnControl(ComboMC, Sub() ComboMC.Properties.Items.Add(Version1.id))
                            Next
                    End Select
                    ' A first item is selected only when the list has at least one, so an empty
                    ' filter leaves ComboMC with no selection.
                    If ComboMC.Properties.Items.Count > 0 Then
                        AppHelpers.InvokeOnControl(ComboMC, Sub() ComboMC.SelectedIndex = 0)
                    End If
                    ' Only Vanilla and Forge are re-enabled here. Fabric, Neo and Quilt stay
                    ' disabled after a load.
                    AppHelpers.InvokeOnControl(ComboMC, Sub() ComboMC.Enabled = True)
                    AppHelpers.InvokeOnControl(ComboRelease, Sub() ComboRelease.Enabled = True)
                    AppHelpers.InvokeOnControl(CheckVanilla, Sub() CheckVanilla.Enabled = True)
                    AppHelpers.InvokeOnControl(CheckForge, Sub() CheckForge.Enabled = True)
                    AppHelpers.InvokeOnControl(BotonInstalar, Sub() BotonInstalar.Enabled = True)

                End If
            Else
                MinecraftVersionLoader.ErrorMessage = "No tienes acceso a no acceso a internet, Conectese para poder descargar los archivos necesarios."
            End If
        Catch ex As Exception
            ' Every exception, including deserialization errors, becomes ErrorMessage. The
            ' completion handler then shows it and closes the form.
            MinecraftVersionLoader.ErrorMessage = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Any non-empty ErrorMessage ends the session. The message box is shown and then the form
    ''' closes.
    ''' </summary>
    Private Sub BackgroundLoad_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundLoad.RunWorkerCompleted
        If Not MinecraftVersionLoader.ErrorMessage = Nothing Then
            AppHelpers.ShowMessageBox(MinecraftVersionLoader.ErrorMessage, "Error al obtener el JSON 1.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Changing the release filter reruns the manifest load. That clears and refills ComboMC and
    ''' unchecks every platform.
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
    ''' A new Minecraft version reloads the grid only in Forge mode. The combo is re-enabled as soon
    ''' as the worker is started, not when it finishes.
    ''' </summary>
    Private Sub ComboMC_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboMC.SelectedValueChanged
        Try
            AppHelpers.InvokeOnControl(ComboMC, Sub() ComboMC.Enabled = False)


            Select Case Plataforma
                Case CheckVanilla.Text


                Case CheckFabric.Text


                Case CheckForge.Text
                    If BackVersionesForge.IsBusy Then
                        BackVersionesForge.CancelAsync()
                    End If
                    BackVersionesForge.RunWorkerAsync()

                Case CheckNeo.Text


                Case CheckQuilt.Text

            End Select

        Catch
        End Try
        AppHelpers.InvokeOnControl(ComboMC, Sub() ComboMC.Enabled = True)


    End Sub


    ''' <summary>
    ''' LoadVersionGrid fills GridControl1 from the two combo selections. The controls are
    ''' re-enabled afterwards whatever the outcome, and the completion handler checks ErrorMessage.
    ''' </summary>
    Private Sub BackgroundVanilla_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundVanilla.DoWork
        MinecraftVersionLoader.LoadVersionGrid(ComboMC, ComboRelease, GridControl1)
        AppHelpers.InvokeOnControl(ComboRelease, Sub() ComboRelease.Enabled = True)
        AppHelpers.InvokeOnControl(CheckVanilla, Sub() CheckVanilla.Enabled = True)
        AppHelpers.InvokeOnControl(CheckForge, Sub() CheckForge.Enabled = True)
        AppHelpers.InvokeOnControl(BotonInstalar, Sub() BotonInstalar.Enabled = True)
    End Sub
    Private Sub BackgroundVanilla_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundVanilla.RunWorkerCompleted
        If Not MinecraftVersionLoader.ErrorMessage = Nothing Then
            AppHelpers.ShowMessageBox(MinecraftVersionLoader.ErrorMessage, "Error al obtener el JSON 2.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If
        Try
            AppHelpers.InvokeOnControl(GridControl1, Sub() GridControl1.Enabled = True)
            ' Focusing row 0 does not set SelectedVersion. Only GridView1_RowClick does that, and
            ' BotonInstalar_Click refuses to start without it.
            AppHelpers.InvokeOnControl(GridControl1, Sub() GridView1.FocusedRowHandle = 0)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Prepares the vanilla download. The completion handler then reads the URLs to fetch from
    ''' DownloadUrls.
    ''' </summary>
    Private Sub BackInstallVanilla_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackInstallVanilla.DoWork
        MinecraftVersionLoader.PrepareVersionDownload()
    End Sub

    Private Sub BackInstallVanilla_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackInstallVanilla.RunWorkerCompleted
        If Not MinecraftVersionLoader.ErrorMessage = Nothing Then
            AppHelpers.ShowMessageBox(MinecraftVersionLoader.ErrorMessage, "Error al obtener el JSON 3.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If
        Try
            ' Queues each URL from DownloadUrls into the download folder of the selected version.
            ' When the batch finishes, Downloader_Completed runs the vanilla final step.
            With Downloader
                .Files.Clear()
                .LocalDirectory = MinecraftVersionLoader.InstallDirectory & MinecraftVersionLoader.SelectedVersion & StringResolver.GetString(1216403910)
                For Each url In MinecraftVersionLoader.DownloadUrls
                    .Files.Add(New FileDownloaderPRO.DownloadFile(url))
                Next
                .Start()
            End With
        Catch ex As Exception
            AppHelpers.ShowMessageBox(ex.Message, "Error al obtener el JSON 4.", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the launcher profile and moves the instance file into the download folder, then
    ''' reports success. An exception stores its message and returns early, which skips both the
    ''' success display and the analytics event.
    ''' </summary>
    Private Sub BgFinalVanilla_DoWork(sender As Object, e As DoWorkEventArgs) Handles BgFinalVanilla.DoWork
        Try
            ProfileWriter.CreateProfile(MinecraftVersionLoader.ForgeVersionUrl & StringResolver.GetString(1216357905))
            Dim Carpetainstancia As String = MinecraftVersionLoader.InstallDirectory & MinecraftVersionLoader.SelectedVersion & StringResolver.GetString(1216357955)
            Dim Movercarpeta As String = MinecraftVersionLoader.InstallDirectory & MinecraftVersionLoader.SelectedVersion & StringResolver.GetString(1216403910) & MinecraftVersionLoader.SelectedVersion & StringResolver.GetString(1216357973)
            If File.Exists(Carpetainstancia) Then My.Computer.FileSystem.MoveFile(Carpetainstancia, Movercarpeta, True)
        Catch ex As Exception
            MinecraftVersionLoader.ErrorMessage = ex.Message
            Exit Sub
        End Try
        AppHelpers.InvokeOnControl(ProgressBarControl1, Sub() ProgressBarControl1.EditValue = 75)

        ' The success display runs only when no step has left an ErrorMessage. Otherwise the
        ' completion handler shows the message instead.
        If MinecraftVersionLoader.ErrorMessage = Nothing Then
            AppHelpers.InvokeOnControl(GifColores, Sub() GifColores.Visible = False)
            AppHelpers.InvokeOnControl(LabelEstado, Sub() LabelEstado.Text = "Instalacion Completa.✅")
            AppHelpers.InvokeOnControl(LabelTamaño, Sub() LabelTamaño.Text = "0  KB/seg")
            AppHelpers.InvokeOnControl(LabelVel, Sub() LabelVel.Text = "0  KB/seg")
            AppHelpers.InvokeOnControl(ProgressBarControl1, Sub() ProgressBarControl1.EditValue = 100)
            FormOpInsta.ForgeResult = True
            ' The three-second pause runs on the worker thread, not the UI thread. The completed
            ' state stays visible and the form keeps responding before RunWorkerCompleted closes
            ' it.
            Thread.Sleep(3000)
        End If

        Dim MC_data As New Dictionary(Of String, String) From {
             {"Versiones Disponibles", MinecraftVersionLoader.SelectedVersion}
                                        }

        ' The analytics event carries the selected version under a single key.
        AnalyticsReporter.SendEvent(StringResolver.GetString(1216357382), MC_data)
    End Sub

    ''' <summary>
    ''' Both outcomes close the form. Only the error path shows the stored message first.
    ''' </summary>
    Private Sub BgFinalVanilla_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BgFinalVanilla.RunWorkerCompleted
        If Not MinecraftVersionLoader.ErrorMessage = Nothing Then
            AppHelpers.ShowMessageBox("El instalador no completo fallo la instalacion al momento de copiar la" & vbLf & MinecraftVersionLoader.ErrorMessage, "Error al Instalado", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        Else
            Me.Close()
        End If
    End Sub

    Private Sub BackgroundFabric_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundFabric.DoWork
    End Sub

    Private Sub BackgroundFabric_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundFabric.RunWorkerCompleted
    End Sub

    ''' <summary>
    ''' Fills ComboMC with the versions Forge offers. BackgroundPlataformas starts this when the
    ''' Forge box ends up checked.
    ''' </summary>
    Private Sub BackgroundForge_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundForge.DoWork
        MinecraftVersionLoader.LoadForgeVersions(ComboMC)
    End Sub

    Private Sub BackgroundForge_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundForge.RunWorkerCompleted
        If Not MinecraftVersionLoader.ErrorMessage = Nothing Then
            AppHelpers.ShowMessageBox(MinecraftVersionLoader.ErrorMessage, "Error al obtener el JSON 8.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()

        End If
    End Sub

    ''' <summary>
    ''' Takes the version from ComboMC before LoadRemoteVersions runs, so the grid load uses the
    ''' current selection. On success ComboRelease stays disabled, because the release filter does
    ''' not apply in Forge mode.
    ''' </summary>
    Private Sub BackVersionesForge_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackVersionesForge.DoWork
        MinecraftVersionLoader.SelectedVersion = ComboMC.SelectedItem.ToString
        MinecraftVersionLoader.LoadRemoteVersions(GridControl1)
        If MinecraftVersionLoader.ErrorMessage = Nothing Then
            AppHelpers.InvokeOnControl(ComboMC, Sub() ComboMC.Enabled = True)
            AppHelpers.InvokeOnControl(ComboRelease, Sub() ComboRelease.Enabled = False)
            AppHelpers.InvokeOnControl(CheckVanilla, Sub() CheckVanilla.Enabled = True)
            AppHelpers.InvokeOnControl(CheckForge, Sub() CheckForge.Enabled = True)
            AppHelpers.InvokeOnControl(BotonInstalar, Sub() BotonInstalar.Enabled = True)
        End If
    End Sub

    Private Sub BackVersionesForge_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackVersionesForge.RunWorkerCompleted
        If Not MinecraftVersionLoader.ErrorMessage = Nothing Then
            AppHelpers.ShowMessageBox(MinecraftVersionLoader.ErrorMessage, "Error al obtener el JSON 9.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The list is cleared first so earlier URLs do not carry over. The URL from the clicked row is
    ''' appended after ResolveClientUrl runs, so it comes last.
    ''' </summary>
    Private Sub BackInstallForge_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackInstallForge.DoWork
        MinecraftVersionLoader.DownloadUrls.Clear()
        MinecraftVersionLoader.ResolveClientUrl()
        MinecraftVersionLoader.DownloadUrls.Add(MinecraftVersionLoader.OptifineLabel)
    End Sub

    Private Sub BackInstallForge_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackInstallForge.RunWorkerCompleted
        If Not MinecraftVersionLoader.ErrorMessage = Nothing Then
            AppHelpers.ShowMessageBox(MinecraftVersionLoader.ErrorMessage, "Error al obtener el JSON 7", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If
        Try
            ' The version folder is created before the download starts. CreateDirectory does
            ' nothing when the folder already exists.
            System.IO.Directory.CreateDirectory(MinecraftVersionLoader.InstallDirectory & MinecraftVersionLoader.SelectedVersion)
            With Downloader
                .Files.Clear()
                .LocalDirectory = MinecraftVersionLoader.InstallDirectory & MinecraftVersionLoader.SelectedVersion & StringResolver.GetString(1216403910)
                For Each url In MinecraftVersionLoader.DownloadUrls
                    .Files.Add(New FileDownloaderPRO.DownloadFile(url))
                Next
                ' When this batch finishes, Downloader_Completed takes the Forge branch. That
                ' branch launches the installer or fetches it again.
                .Start()
            End With
        Catch ex As Exception
            AppHelpers.ShowMessageBox(ex.Message, "Error al obtener el JSON 6", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Updates the existing profile entry rather than creating one, then shows success and sends an
    ''' analytics event tagged with the chosen Forge label. Unlike the vanilla step, the analytics
    ''' call sits inside the Try, so its exceptions are also stored in ErrorMessage.
    ''' </summary>
    Private Sub BgFinalForge_DoWork(sender As Object, e As DoWorkEventArgs) Handles BgFinalForge.DoWork
        Try
            ProfileWriter.UpdateProfileEntry(MinecraftVersionLoader.ForgeVersionUrl & StringResolver.GetString(1216357905))

            If MinecraftVersionLoader.ErrorMessage = Nothing Then
                AppHelpers.InvokeOnControl(GifColores, Sub() GifColores.Visible = False)
                AppHelpers.InvokeOnControl(LabelEstado, Sub() LabelEstado.Text = "Instalacion Completa.✅")
                AppHelpers.InvokeOnControl(LabelTamaño, Sub() LabelTamaño.Text = "0  KB/seg")
                AppHelpers.InvokeOnControl(LabelVel, Sub() LabelVel.Text = "0  KB/seg")
                AppHelpers.InvokeOnControl(ProgressBarControl1, Sub() ProgressBarControl1.EditValue = 100)
                FormOpInsta.ForgeResult = True
                Thread.Sleep(3000)
            End If
            Dim MC_data As New Dictionary(Of String, String) From {
             {"Forge", MinecraftVersionLoader.ForgeLabel}
                                        }
            AnalyticsReporter.SendEvent(StringResolver.GetString(1216357364), MC_data)
        Catch ex As Exception
            MinecraftVersionLoader.ErrorMessage = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' On error the result sent back to FormOpInsta is forced to False, replacing any True set
    ''' earlier in BgFinalForge, before the message box appears.
    ''' </summary>
    Private Sub BgFinalForge_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BgFinalForge.RunWorkerCompleted
        If Not MinecraftVersionLoader.ErrorMessage = Nothing Then
            AppHelpers.InvokeOnControl(GifColores, Sub() GifColores.Visible = False)
            FormOpInsta.ForgeResult = False
            AppHelpers.ShowMessageBox("El instalador no completo fallo la instalacion al momento de copiar la" & vbLf & MinecraftVersionLoader.ErrorMessage, "Error al Instalado forge", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        Else

            Me.Close()
        End If
    End Sub

    Private Sub BackgroundNeo_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundNeo.DoWork

    End Sub

    Private Sub BackgroundNeo_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundNeo.RunWorkerCompleted

    End Sub

    Private Sub BackgroundQuilt_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundQuilt.DoWork

    End Sub

    Private Sub BackgroundQuilt_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundQuilt.RunWorkerCompleted

    End Sub

    ''' <summary>
    ''' Each platform handler records its caption in Plataforma and reruns BackgroundPlataformas.
    ''' MouseClick fires only for the mouse, not for keyboard toggles. Only the Vanilla handler
    ''' clears SelectedVersion, so a vanilla row has to be clicked again after switching.
    ''' </summary>
    Private Sub CheckVanilla_Click(sender As Object, e As EventArgs) Handles CheckVanilla.MouseClick
        Try

            Plataforma = CheckVanilla.Text
            MinecraftVersionLoader.SelectedVersion = Nothing
            If BackgroundPlataformas.IsBusy Then
                BackgroundPlataformas.CancelAsync()
            End If
            BackgroundPlataformas.RunWorkerAsync()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The Fabric handler follows the same pattern as Vanilla but leaves SelectedVersion as it was.
    ''' </summary>
    Private Sub CheckFabric_Click(sender As Object, e As EventArgs) Handles CheckFabric.MouseClick
        Try

            Plataforma = CheckFabric.Text
            If BackgroundPlataformas.IsBusy Then
                BackgroundPlataformas.CancelAsync()
            End If
            BackgroundPlataformas.RunWorkerAsync()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The Forge handler does the same, leaving ForgeLabel and OptifineLabel from any earlier row
    ''' click in place.
    ''' </summary>
    Private Sub CheckForge_Click(sender As Object, e As EventArgs) Handles CheckForge.MouseClick

        Try

            Plataforma = CheckForge.Text
            If BackgroundPlataformas.IsBusy Then
                BackgroundPlataformas.CancelAsync()
            End If
            BackgroundPlataformas.RunWorkerAsync()
        Catch
        End Try
    End Sub

    Private Sub CheckNeo_Click(sender As Object, e As EventArgs) Handles CheckNeo.MouseClick
        Try

            Plataforma = CheckNeo.Text
            If BackgroundPlataformas.IsBusy Then
                BackgroundPlataformas.CancelAsync()
            End If
            BackgroundPlataformas.RunWorkerAsync()
        Catch
        End Try
    End Sub

    Private Sub CheckQuilt_Click(sender As Object, e As EventArgs) Handles CheckQuilt.MouseClick
        Try

            Plataforma = CheckQuilt.Text
            If BackgroundPlataformas.IsBusy Then
                BackgroundPlataformas.CancelAsync()
            End If
            BackgroundPlataformas.RunWorkerAsync()
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Keeps at most one platform checked and loads that platform's list. CheckState is read after
    ''' the click has toggled it, so clicking an already checked box unchecks it and clears the
    ''' grid. For example, clicking Forge while Vanilla is checked unchecks Vanilla and starts
    ''' BackgroundForge.
    ''' </summary>
    Private Sub BackgroundPlataformas_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundPlataformas.DoWork
        ' ErrorMessage is cleared first, so the completion handler reports only problems that
        ' arise while switching platforms.
        MinecraftVersionLoader.ErrorMessage = Nothing
        AppHelpers.InvokeOnControl(GridControl1, Sub() GridControl1.DataSource = Nothing)
        AppHelpers.InvokeOnControl(ComboMC, Sub() ComboMC.Enabled = False)
        AppHelpers.InvokeOnControl(ComboRelease, Sub() ComboRelease.Enabled = False)
        AppHelpers.InvokeOnControl(CheckFabric, Sub() CheckFabric.Enabled = False)
        AppHelpers.InvokeOnControl(CheckNeo, Sub() CheckNeo.Enabled = False)
        AppHelpers.InvokeOnControl(CheckQuilt, Sub() CheckQuilt.Enabled = False)
        AppHelpers.InvokeOnControl(BotonInstalar, Sub() BotonInstalar.Enabled = False)
        Select Case Plataforma
            Case CheckVanilla.Text
                AppHelpers.InvokeOnControl(CheckFabric, Sub() CheckFabric.CheckState = CheckState.Unchecked)
                AppHelpers.InvokeOnControl(CheckForge, Sub() CheckForge.CheckState = CheckState.Unchecked)
                AppHelpers.InvokeOnControl(CheckNeo, Sub() CheckNeo.CheckState = CheckState.Unchecked)
                AppHelpers.InvokeOnControl(CheckQuilt, Sub() CheckQuilt.CheckState = CheckState.Unchecked)
                If CheckVanilla.CheckState = CheckState.Checked Then
                    If BackgroundVanilla.IsBusy Then
                        BackgroundVanilla.CancelAsync()
                    End If
                    BackgroundVanilla.RunWorkerAsync()
                Else
                    AppHelpers.InvokeOnControl(GridControl1, Sub() GridControl1.DataSource = Nothing)
                End If
            Case CheckFabric.Text

                AppHelpers.InvokeOnControl(CheckVanilla, Sub() CheckVanilla.CheckState = CheckState.Unchecked)
                AppHelpers.InvokeOnControl(CheckForge, Sub() CheckForge.CheckState = CheckState.Unchecked)
                AppHelpers.InvokeOnControl(CheckNeo, Sub() CheckNeo.CheckState = CheckState.Unchecked)
                AppHelpers.InvokeOnControl(CheckQuilt, Sub() CheckQuilt.CheckState = CheckState.Unchecked)

            Case CheckForge.Text

                AppHelpers.InvokeOnControl(CheckVanilla, Sub() CheckVanilla.CheckState = CheckState.Unchecked)
                AppHelpers.InvokeOnControl(CheckFabric, Sub() CheckFabric.CheckState = CheckState.Unchecked)
                AppHelpers.InvokeOnControl(CheckNeo, Sub() CheckNeo.CheckState = CheckState.Unchecked)
                AppHelpers.InvokeOnControl(CheckQuilt, Sub() CheckQuilt.CheckState = CheckState.Unchecked)
                If CheckForge.CheckState = CheckState.Checked Then
                    If BackgroundForge.IsBusy Then
                        BackgroundForge.CancelAsync()
                    End If
                    BackgroundForge.RunWorkerAsync()
                Else
                    AppHelpers.InvokeOnControl(GridControl1, Sub() GridControl1.DataSource = Nothing)
                End If

            Case CheckNeo.Text

                AppHelpers.InvokeOnControl(CheckVanilla, Sub() CheckVanilla.CheckState = CheckState.Unchecked)
                AppHelpers.InvokeOnControl(CheckFabric, Sub() CheckFabric.CheckState = CheckState.Unchecked)
                AppHelpers.InvokeOnControl(CheckForge, Sub() CheckForge.CheckState = CheckState.Unchecked)
                AppHelpers.InvokeOnControl(CheckQuilt, Sub() CheckQuilt.CheckState = CheckState.Unchecked)
            Case CheckQuilt.Text

                AppHelpers.InvokeOnControl(CheckVanilla, Sub() CheckVanilla.CheckState = CheckState.Unchecked)
                AppHelpers.InvokeOnControl(CheckFabric, Sub() CheckFabric.CheckState = CheckState.Unchecked)
                AppHelpers.InvokeOnControl(CheckForge, Sub() CheckForge.CheckState = CheckState.Unchecked)
                AppHelpers.InvokeOnControl(CheckNeo, Sub() CheckNeo.CheckState = CheckState.Unchecked)
        End Select
    End Sub

    Private Sub BackgroundPlataformas_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundPlataformas.RunWorkerCompleted
        ' Any error left while switching platforms closes the form after the message box.
        If Not MinecraftVersionLoader.ErrorMessage = Nothing Then
            AppHelpers.ShowMessageBox(MinecraftVersionLoader.ErrorMessage, "Error al analizar la plataforma.", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Records the clicked row into the shared loader fields that BotonInstalar_Click validates.
    ''' Both platforms read the same two columns, but store them into different fields.
    ''' </summary>
    Private Sub GridView1_RowClick(sender As Object, e As RowClickEventArgs) Handles GridView1.RowClick

        Try
            Select Case Plataforma
                Case CheckVanilla.Text
                    If GridView1.RowCount = 0 Then
                        Exit Sub
                    Else
                        ' The first column is the version id and the second is the URL of its
                        ' version JSON, stored for PrepareVersionDownload.
                        MinecraftVersionLoader.SelectedVersion = GridView1.GetRowCellValue(e.RowHandle, StringResolver.GetString(1216359673)).ToString
                        MinecraftVersionLoader.VersionJsonUrl = GridView1.GetRowCellValue(e.RowHandle, StringResolver.GetString(1216359429)).ToString
                    End If
                Case CheckFabric.Text

                Case CheckForge.Text

                    If GridView1.RowCount = 0 Then
                        Exit Sub
                    Else
                        MinecraftVersionLoader.ForgeLabel = GridView1.GetRowCellValue(e.RowHandle, StringResolver.GetString(1216359673)).ToString
                        MinecraftVersionLoader.OptifineLabel = GridView1.GetRowCellValue(e.RowHandle, StringResolver.GetString(1216359429)).ToString
                        ' Splits the second column on every character of the resolved string, then
                        ' reverses the parts and takes the first. The result is the text after the
                        ' last separator. It becomes the installer's file name in
                        ' Downloader_Completed.
                        MinecraftVersionLoader.ServerUrl = MinecraftVersionLoader.OptifineLabel.Split(StringResolver.GetString(1216404071).ToCharArray()).Reverse.ElementAtOrDefault(0).ToString
                    End If
                Case CheckNeo.Text

                Case CheckQuilt.Text

            End Select
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The button is locked first so a second click cannot start another run. Each platform is
    ''' checked for a row selection, and then the matching install worker starts. The form's
    ''' controls are then disabled and the progress panel shown while the worker runs.
    ''' </summary>
    Sub BotonInstalar_Click(sender As Object, e As EventArgs) Handles BotonInstalar.Click
        Try
            AppHelpers.InvokeOnControl(BotonInstalar, Sub() BotonInstalar.Enabled = False)

            If Not AppHelpers.IsOnline Then
                AppHelpers.ShowMessageBox("No tienes acceso a no acceso a internet, Conectese para poder descargar los archivos necesarios.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                AppHelpers.InvokeOnControl(BotonInstalar, Sub() BotonInstalar.Enabled = True)
                Exit Sub
            End If

            Select Case Plataforma
                Case CheckVanilla.Text
                    ' Because = treats Nothing and an empty string alike, a row that yielded empty
                    ' values is refused just like no row at all. The button is re-enabled so the
                    ' user can choose again.
                    If MinecraftVersionLoader.SelectedVersion = Nothing Or MinecraftVersionLoader.VersionJsonUrl = Nothing Then
                        AppHelpers.ShowMessageBox("Por favor, seleccione la versión adecuada.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        AppHelpers.InvokeOnControl(BotonInstalar, Sub() BotonInstalar.Enabled = True)
                        Exit Sub
                    End If
                    If BackInstallVanilla.IsBusy Then
                        BackInstallVanilla.CancelAsync()
                    End If
                    BackInstallVanilla.RunWorkerAsync()
                    Exit Select
                Case CheckFabric.Text
                    Exit Select
                Case CheckForge.Text

                    If MinecraftVersionLoader.ForgeLabel = Nothing Or MinecraftVersionLoader.OptifineLabel = Nothing Then
                        AppHelpers.ShowMessageBox("Por favor, seleccione la versión adecuada.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        AppHelpers.InvokeOnControl(BotonInstalar, Sub() BotonInstalar.Enabled = True)
                        Exit Sub
                    End If
                    If BackInstallForge.IsBusy Then
                        BackInstallForge.CancelAsync()
                    End If
                    ' BackInstallForge builds the URL list. Its completion handler starts the
                    ' download that ends in the Forge branch of Downloader_Completed.
                    BackInstallForge.RunWorkerAsync()
                    Exit Select
                Case CheckNeo.Text
                    Exit Select
                Case CheckQuilt.Text
                    Exit Select
            End Select

            AppHelpers.InvokeOnControl(GifColores, Sub() GifColores.Visible = True)
            AppHelpers.InvokeOnControl(Panel1, Sub() Panel1.Visible = True)
            AppHelpers.InvokeOnControl(ComboMC, Sub() ComboMC.Enabled = False)
            AppHelpers.InvokeOnControl(ComboRelease, Sub() ComboRelease.Enabled = False)
            AppHelpers.InvokeOnControl(CheckVanilla, Sub() CheckVanilla.Enabled = False)
            AppHelpers.InvokeOnControl(CheckFabric, Sub() CheckFabric.Enabled = False)
            AppHelpers.InvokeOnControl(CheckForge, Sub() CheckForge.Enabled = False)
            AppHelpers.InvokeOnControl(CheckNeo, Sub() CheckNeo.Enabled = False)
            AppHelpers.InvokeOnControl(CheckQuilt, Sub() CheckQuilt.Enabled = False)
            AppHelpers.InvokeOnControl(GridControl1, Sub() GridControl1.Enabled = False)
        Catch ex As Exception
            AppHelpers.ShowMessageBox(ex.Message, "Error al obtener el JSON 10.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Stops the downloader and asks each running worker to cancel while the form closes. The empty
    ''' Catch keeps a failure here from blocking the close.
    ''' </summary>
    Private Sub FormForgeWebModificar_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Try
            Downloader.Stop()
            If BackgroundVanilla.IsBusy Then
                BackgroundVanilla.CancelAsync()
            End If
            If BackInstallVanilla.IsBusy Then
                BackInstallVanilla.CancelAsync()
            End If
            If BgFinalVanilla.IsBusy Then
                BgFinalVanilla.CancelAsync()
            End If
            If BackgroundForge.IsBusy Then
                BackgroundForge.CancelAsync()
            End If
            If BackVersionesForge.IsBusy Then
                BackVersionesForge.CancelAsync()
            End If
            If BackInstallForge.IsBusy Then
                BackInstallForge.CancelAsync()
            End If
            If BgFinalForge.IsBusy Then
                BgFinalForge.CancelAsync()
            End If
            If BackgroundPlataformas.IsBusy Then
                BackgroundPlataformas.CancelAsync()
            End If
            AppHelpers.UpdatePresence("Cerrando el Instalador de Versiones.")
        Catch
        End Try
    End Sub
End Class
