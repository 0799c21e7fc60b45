' Drives the launcher update cycle and the start-up of the main window. BackgroundLauncherJson2
' compares each launcher file under RutaLanzadores with its expected hash and collects download
' links for files that are missing or differ. On the first pass (LauncherIntento 1),
' RunWorkerCompleted hands that list to Downloader, whose Completed event reruns the same check as
' a second pass that only reports files still wrong; afterwards the update buttons are re-enabled
' and the counter returns to 1. Form load starts two workers in parallel: one checks the network,
' builds the 40 instance slot controls and then loads settings, while the other prepares the
' status bar, disables instance actions and sets the title. Pressing a slot picture records the
' slot number and folder paths shared with the rest of the form and decides which instance actions
' are enabled; closing the form saves appearance and window settings.
Imports ValmeLio.Downloads.Classes

Imports Microsoft.VisualBasic.CompilerServices
Imports System.Net
Imports System.ComponentModel
Imports System.Globalization.CultureInfo
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports DevExpress.Utils
Imports DevExpress.Utils.Win
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports Microsoft.Win32
Partial Public Class Form1
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Actualización Launcher"

    Private Sub Downloader_StateChanged(sender As Object, e As EventArgs) Handles Downloader.StateChanged

    End Sub

    ''' <summary>
    ''' Progress updates are best-effort. On Error Resume Next drops any failure, so a missed update
    ''' only leaves the bar at its previous percentage and never interrupts the download.
    ''' </summary>
    Private Sub Downloader_ProgressChanged(sender As Object, e As EventArgs) Handles Downloader.ProgressChanged
        On Error Resume Next

        ' The update is posted to the form's UI thread with BeginInvoke, so the downloader's
        ' thread does not wait for the bar to repaint.
        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                           BarEditItem1.EditValue = Downloader.CurrentFilePercentage
                                                       End Sub))

    End Sub

    ''' <summary>
    ''' Shows the file name as soon as a download attempt begins, before FileDownloadStarted repeats
    ''' it, so a file that fails to connect is still named in the status bar.
    ''' </summary>
    Private Sub Downloader_FileDownloadAttempting(sender As Object, e As EventArgs) Handles Downloader.FileDownloadAttempting

        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                           BarStaticItem2.Caption = String.Format("Descargando {0}", Downloader.CurrentFile.FileName)
                                                       End Sub))
    End Sub

    Private Sub Downloader_FileDownloadStarted(sender As Object, e As EventArgs) Handles Downloader.FileDownloadStarted

        ' Two separate posts run in order on the UI thread. The status text and the progress item
        ' both show the current file name.
        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                           BarStaticItem2.Caption = String.Format("Descargando " & Downloader.CurrentFile.FileName)
                                                       End Sub))
        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                           BarEditItem1.Caption = String.Format("Descargando " & Downloader.CurrentFile.FileName)
                                                       End Sub))

    End Sub
    ''' <summary>
    ''' When the queued downloads finish, the progress item is hidden and the hash check runs again.
    ''' LauncherIntento was set to 2 before Start, so this run takes the verification branch in
    ''' RunWorkerCompleted instead of downloading again.
    ''' </summary>
    Private Sub Downloader_Completed(sender As Object, e As EventArgs) Handles Downloader.Completed

        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                           BarStaticItem2.Caption = "Actualizados"
                                                       End Sub))
        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                           BarEditItem1.Visibility = BarItemVisibility.Never
                                                       End Sub))

        ' The worker is restarted with the same LauncherIntento, so the second pass checks exactly
        ' the files just written to RutaLanzadores.
        If BackgroundLauncherJson2.IsBusy = True Then BackgroundLauncherJson2.CancelAsync()
        BackgroundLauncherJson2.RunWorkerAsync()

    End Sub

    Private Sub Downloader_CancelRequested(sender As Object, e As EventArgs) Handles Downloader.CancelRequested
        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                           BarStaticItem2.Caption = "Cancelando"
                                                       End Sub))
    End Sub

    Private Sub Downloader_DeletingFilesAfterCancel(sender As Object, e As EventArgs) Handles Downloader.DeletingFilesAfterCancel
        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                           BarStaticItem2.Caption = "Eliminando archivos tras cancelar"
                                                       End Sub))
    End Sub

    ''' <summary>
    ''' Cancellation ends the update cycle here instead of in RunWorkerCompleted. The status bar is
    ''' cleared and both update buttons are re-enabled so the user can start again.
    ''' </summary>
    Private Sub Downloader_Canceled(sender As Object, e As EventArgs) Handles Downloader.Canceled
        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                           BarStaticItem2.Caption = "Descarga cancelada por el usuario"
                                                       End Sub))
        ' Blocks the thread that raised the event for three seconds, so the cancel message stays
        ' readable before the bar items are hidden.
        Threading.Thread.Sleep(3000)
        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                           BarStaticItem2.Visibility = BarItemVisibility.Never
                                                       End Sub))
        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                           BarEditItem1.Visibility = BarItemVisibility.Never
                                                       End Sub))
        ' Clearing ForceLaunchers and re-enabling ToolStripButton4 and the settings button mirrors
        ' the ending of RunWorkerCompleted for the cancelled path.
        ForceLaunchers = False
        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                           ToolStripButton4.Enabled = True
                                                       End Sub))
        AppHelpers.InvokeOnControl(FormAjustes.BotonActualizarLauncher, Sub()
                                                                                        FormAjustes.BotonActualizarLauncher.Enabled = True
                                                                                    End Sub)

    End Sub

    ''' <summary>
    ''' Rebuilds LauncherList from scratch on every run. For each launcher file, a missing file or
    ''' one whose hash differs adds its download link, and a matching file gets its version text
    ''' written next to it. All four files follow this pattern.
    ''' </summary>
    Private Sub BackgroundLauncherJson2_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundLauncherJson2.DoWork

        ' exist is always True, so each Select Case below has one branch for a hash mismatch
        ' (False) and one for a match (True).
        Dim exist As Boolean = True


        ' Clearing first means the list holds only the results of this pass. The second pass
        ' therefore reports only files that are still wrong after downloading.
        LauncherList.Clear()
        Try

            If My.Computer.FileSystem.FileExists(RutaLanzadores + StringResolver.GetString(1216400765)) Then
                ' When PremiumNuevo_exe_sha1 is Nothing or an empty string (both compare equal to
                ' Nothing for a String), the existing file is accepted without hashing and its
                ' version is recorded.
                If PremiumNuevo_exe_sha1 <> Nothing Then
                    Select Case AppHelpers.ComputeDefaultFileHash(RutaLanzadores + StringResolver.GetString(1216400765)).Equals(PremiumNuevo_exe_sha1)
                        Case False
                            LauncherList.Add(PremiumNuevo_exe_link2)
                        Case exist
                            ' The version text is written only after the hash matches, so it
                            ' describes a file that passed the check.
                            AppHelpers.WriteTextFile(RutaLanzadores + StringResolver.GetString(1216400514), PremiumNuevo_exe_version)
                    End Select
                Else
                    AppHelpers.WriteTextFile(RutaLanzadores + StringResolver.GetString(1216400514), PremiumNuevo_exe_version)
                End If
            Else
                ' A missing file always needs downloading, whatever its hash.
                LauncherList.Add(PremiumNuevo_exe_link2)

            End If


            If My.Computer.FileSystem.FileExists(RutaLanzadores + StringResolver.GetString(1216400558)) Then
                Select Case AppHelpers.ComputeDefaultFileHash(RutaLanzadores + StringResolver.GetString(1216400558)).Equals(SK_exe_sha1)
                    Case False
                        LauncherList.Add(SK_exe_link2)
                    Case exist
                        AppHelpers.WriteTextFile(RutaLanzadores + StringResolver.GetString(1216400565), SK_exe_version)
                End Select
            Else
                LauncherList.Add(SK_exe_link2)

            End If


            If My.Computer.FileSystem.FileExists(RutaLanzadores + StringResolver.GetString(1216400583)) Then
                Select Case AppHelpers.ComputeDefaultFileHash(RutaLanzadores + StringResolver.GetString(1216400583)).Equals(SK_jar_sha1)
                    Case False
                        LauncherList.Add(SK_jar_link2)
                    Case exist
                        AppHelpers.WriteTextFile(RutaLanzadores + StringResolver.GetString(1216400618), SK_jar_version)
                End Select
            Else
                LauncherList.Add(SK_jar_link2)

            End If


            If My.Computer.FileSystem.FileExists(RutaLanzadores + StringResolver.GetString(1216400636)) Then
                Select Case AppHelpers.ComputeDefaultFileHash(RutaLanzadores + StringResolver.GetString(1216400636)).Equals(Extreme_exe_sha1)
                    Case False
                        LauncherList.Add(Extreme_exe_link2)
                    Case exist
                        AppHelpers.WriteTextFile(RutaLanzadores + StringResolver.GetString(1216400386), Extreme_exe_version)
                End Select
            Else
                LauncherList.Add(Extreme_exe_link2)

            End If

            ' On either pass, an empty list means nothing is left to fetch. The worker thread
            ' sleeps three seconds so "Sin actualizaciones" is visible before RunWorkerCompleted
            ' hides the status items.
            Select Case LauncherIntento
                Case 1, 2
                    If LauncherList.Count = 0 Then
                        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                                           BarStaticItem2.Caption = "Sin actualizaciones"

                                                                       End Sub))
                        Threading.Thread.Sleep(3000)

                    End If

            End Select

        Catch ex As Exception
            ' Rethrowing keeps the original exception, so the BackgroundWorker passes it to
            ' RunWorkerCompleted as e.Error instead of losing it here.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Acts on the list built by DoWork according to the pass number. Pass 1 with entries starts
    ''' the download and returns early, keeping the update buttons disabled until Downloader
    ''' finishes. Every other outcome falls through to the shared reset at the end.
    ''' </summary>
    Private Sub BackgroundLauncherJson2_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundLauncherJson2.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            AppHelpers.ShowMessageBox("Error actualizando los lanzadores" + vbNewLine + e.Error.Message, "Error al actualizar", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' After a failed check the list is emptied, so the pass-1 branch skips downloading and
            ' the cycle ends with the usual reset.
            LauncherList.Clear()
        End If
        Select Case LauncherIntento
            Case 1
                Try

                    If LauncherList.Count <> 0 Then
                        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                                           BarStaticItem2.Caption = "Actualizando lanzadores"
                                                                       End Sub))

                        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                                           BarStaticItem2.Visibility = BarItemVisibility.Always
                                                                       End Sub))
                        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                                           BarEditItem1.Visibility = BarItemVisibility.Always
                                                                       End Sub))
                        ' Must be set before Start: Downloader_Completed reruns the worker, and
                        ' the value 2 makes that run verify instead of downloading again.
                        LauncherIntento = 2
                        With Downloader
                            ' Files from an earlier cycle are removed so only this pass's links
                            ' are fetched into RutaLanzadores.
                            .Files.Clear()
                            .LocalDirectory = RutaLanzadores
                            For Each lista_pa As String In LauncherList
                                .Files.Add(New FileDownloaderPRO.DownloadFile(lista_pa))
                            Next

                            .Start()
                        End With
                        ' Leaving here skips the reset below. The buttons stay disabled and the
                        ' counter stays at 2 until the second pass completes.
                        Exit Sub
                    End If


                Catch ex As Exception
                    AppHelpers.ShowMessageBox("Error al iniciar la descarga de los lanzadores" + vbNewLine + ex.Message, "Error al actualizar", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try
            ' The second pass only reports. Entries still in the list after the download are files
            ' that failed to download or whose hash still differs.
            Case 2
                Try

                    If LauncherList.Count <> 0 Then
                        AppHelpers.ShowMessageBox("Algunos lanzadores no se pudieron descargar o no coinciden con la lista.", "Error al actualizar", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    End If


                Catch ex As Exception
                    AppHelpers.ShowMessageBox("Error actualizando los lanzadores" + vbNewLine + ex.Message, "Error al actualizar", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try
        End Select
        ' Shared ending for every path except a started download. Both update buttons come back,
        ' the status items are hidden, and the list and counter return to their starting state for
        ' the next cycle.
        ForceLaunchers = False
        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                           ToolStripButton4.Enabled = True

                                                       End Sub))
        AppHelpers.InvokeOnControl(FormAjustes.BotonActualizarLauncher, Sub()
                                                                                        FormAjustes.BotonActualizarLauncher.Enabled = True
                                                                                    End Sub)

        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                           BarStaticItem2.Visibility = BarItemVisibility.Never
                                                       End Sub))
        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                           BarEditItem1.Visibility = BarItemVisibility.Never
                                                       End Sub))


        LauncherList.Clear()
        ' Resetting to 1 makes the next run, whether started by a button or by
        ' Downloader_Completed, behave as a fresh first pass.
        LauncherIntento = 1
    End Sub
#End Region

    ''' <summary>
    ''' Both workers start at once and run in parallel. Any ordering between the slot controls and
    ''' the loaded settings comes from BackgroundPreInicio_RunWorkerCompleted, not from this method.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Turns off the WinForms check for cross-thread control access for the whole process, so
        ' direct control access from these workers does not raise InvalidOperationException under
        ' the debugger.
        Control.CheckForIllegalCrossThreadCalls = False
        ' Sets the protocol for later ServicePointManager-based connections in this process,
        ' including the launcher downloads, to TLS 1.2 only.
        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

        BackgroundPreInicio.RunWorkerAsync()

        BackgroundPreInicioSecundario.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Scrolls the slot area back to the top, then saves settings. Any exception from these steps
    ''' is swallowed so the form still closes.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            AppHelpers.InvokeOnControl(XtraScrollableControl1, Sub()
                                                                   XtraScrollableControl1.VerticalScroll.Value = XtraScrollableControl1.VerticalScroll.Minimum
                                                               End Sub)
            CerrarMulti()
            AppHelpers.DisposeRichPresence()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Saves the window state to My.Settings. When iconoInstancia is False the skin is reset to
    ''' "NightForest" and the palette is left unchanged; otherwise the current skin and SVG palette
    ''' are kept.
    ''' </summary>
    Public Sub CerrarMulti()
        Try

            If iconoInstancia = False Then
                My.Settings.ApplicationSkinName = "NightForest"
            Else
                My.Settings.ApplicationSkinName = DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName
                My.Settings.Palette = UserLookAndFeel.Default.ActiveSvgPaletteName

            End If


            My.Settings.TamañoVentana = Size
            My.Settings.iconoInstancia = iconoInstancia
            My.Settings.BloquearIconos = BloquearIconos
            My.Settings.AnalyticsUser = AnalyticsReporter.UserId
            My.Settings.Save()

            ' The launcher config is written only when LauncherConfig.IsLoading is True. If the
            ' flag is still True after SaveConfigFile, the save is treated as failed and reported.
            If LauncherConfig.IsLoading = True Then
                LauncherConfig.SaveConfigFile()

                If LauncherConfig.IsLoading = True Then
                    AppHelpers.ShowMessageBox("Error al guardar la configuración.", "Error al cerrar", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If


        Catch ex As Exception
            AppHelpers.ShowMessageBox(ex.Message, "Error al cerrar", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Runs off the UI thread. The network check finishes before the 40 slot controls are built,
    ''' and both finish before RunWorkerCompleted loads settings.
    ''' </summary>
    Private Sub BackgroundPreInicio_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundPreInicio.DoWork
        AppHelpers.CheckNetworkAvailable()
        BotonesInstancia()

    End Sub

    ''' <summary>
    ''' Runs after the slot controls exist, so the workers started here and the settings load can
    ''' rely on b_p1 to b_p40 and l_p1 to l_p40 being in XtraScrollableControl1.
    ''' </summary>
    Private Sub BackgroundPreInicio_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundPreInicio.RunWorkerCompleted

        BackgroundWorker3.RunWorkerAsync()
        BackgroundWorker4.RunWorkerAsync()

        ' The presence of the settings file decides between loading saved settings and applying
        ' LauncherConfig defaults.
        If My.Computer.FileSystem.FileExists(UbicacionActualApp + "\ConfiguracionMMDL.json") = True Then
            BackgroundLoad.RunWorkerAsync()
        Else
            LauncherConfig.LoadDefaults()
        End If

    End Sub

    ''' <summary>
    ''' Runs in parallel with BackgroundPreInicio. It clears the selection captions and disables
    ''' every instance action until a slot is pressed, because no slot is selected yet.
    ''' </summary>
    Private Sub BackgroundPreInicioSecundario_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundPreInicioSecundario.DoWork
        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                           ContextBloquear.Checked = BloquearIconos
                                                       End Sub))
        AppHelpers.InitializeRichPresence()
        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                           ToolStripStatusLabel2.Caption = Nothing
                                                       End Sub))
        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                           BarStaticFecha.Caption = Nothing
                                                       End Sub))
        AppHelpers.InvokeOnControl(iniciar11, Sub()
                                                  iniciar11.Enabled = False
                                              End Sub)
        AppHelpers.InvokeOnControl(renombrar11, Sub()
                                                    renombrar11.Enabled = False
                                                End Sub)
        AppHelpers.InvokeOnControl(icono11, Sub()
                                                icono11.Enabled = False
                                            End Sub)
        AppHelpers.InvokeOnControl(editarmods11, Sub()
                                                     editarmods11.Enabled = False
                                                 End Sub)
        AppHelpers.InvokeOnControl(mapas11, Sub()
                                                mapas11.Enabled = False
                                            End Sub)
        AppHelpers.InvokeOnControl(ubicacion11, Sub()
                                                    ubicacion11.Enabled = False
                                                End Sub)
        AppHelpers.InvokeOnControl(borrar11, Sub()
                                                 borrar11.Enabled = False
                                             End Sub)
        BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                           ToolStripButton1.Enabled = False
                                                       End Sub))
        VersionActual = My.Application.Info.Version.ToString
        AppHelpers.InvokeOnControl(Me, Sub()
                                           Text = "RensaVel Premium" + " " + VersionActual
                                       End Sub)


    End Sub

    ''' <summary>
    ''' Creates 40 hidden picture and label pairs on a worker thread and adds them to
    ''' XtraScrollableControl1 through the UI thread. The names b_pN and l_pN are the key that
    ''' HandleDynamicButtonClick and BotonesMouseDown parse to get slot N and find its paired label.
    ''' </summary>
    Private Sub BotonesInstancia()
        For bot = 1 To 40
            Dim ControlImagen As New DevExpress.XtraEditors.PictureEdit
            Dim ControlEtiqueta As New DevExpress.XtraEditors.LabelControl

            With ControlImagen
                .Cursor = Cursors.Hand
                ' Every pair starts at the same placeholder location and is hidden. Position,
                ' image and text are left to later code.
                .Location = New Point(40, 40)
                .Name = "b_p" + bot.ToString
                .Properties.AllowFocused = True
                .Properties.Appearance.BackColor = Color.Transparent
                .Properties.Appearance.Options.UseBackColor = True
                .Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
                .Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
                .Properties.ShowMenu = False
                .Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom

                .Size = New Size(58, 58)
                .Visible = False
            End With
            With ControlEtiqueta
                .Appearance.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                .Appearance.Options.UseFont = True
                .Appearance.Options.UseTextOptions = True
                .Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                .Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisWord
                .Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
                .AutoSizeMode = LabelAutoSizeMode.None
                .Location = New System.Drawing.Point(278, 183)
                .Margin = New Padding(3, 0, 3, 0)
                .Appearance.BackColor = System.Drawing.Color.Transparent
                .Name = "l_p" + bot.ToString
                .Size = New System.Drawing.Size(83, 30)
                .Tag = "r"
                .Text = String.Empty
                .Visible = False
            End With
            ' Click and MouseDown share the same handler, so selection happens on press. A full
            ' click runs it twice; InstanciasBotones starts BackgroundWorker2 once.
            AddHandler ControlImagen.Click, AddressOf HandleDynamicButtonClick
            AddHandler ControlImagen.MouseDown, AddressOf HandleDynamicButtonClick
            AddHandler ControlImagen.MouseDown, AddressOf BotonesMouseDown
            AddHandler ControlImagen.MouseMove, AddressOf BotonesMouseMove
            ' A double-click on a slot picture runs the same handler as the start action,
            ' launching the selected instance directly.
            AddHandler ControlImagen.MouseDoubleClick, AddressOf Iniciar11_Click

            BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                               ControlImagen.Properties.Appearance.Options.UseBackColor = True
                                                           End Sub))

            AppHelpers.InvokeOnControl(XtraScrollableControl1, Sub()
                                                                   XtraScrollableControl1.Controls.Add(ControlImagen)
                                                                   ' Each picture gets PopupMenu3 as its right-click
                                                                   ' menu, so the instance actions are also reachable
                                                                   ' from the slot itself.
                                                                   BarManager1.SetPopupContextMenu(ControlImagen, PopupMenu3)

                                                               End Sub)

            AppHelpers.InvokeOnControl(XtraScrollableControl1, Sub()
                                                                   XtraScrollableControl1.Controls.Add(ControlEtiqueta)


                                                               End Sub)


        Next


    End Sub

    ''' <summary>
    ''' Parses the slot number from the sender's name, for example "b_p12" becomes 12. It then
    ''' builds that slot's paths, shows the number in the status bar and stores the selected pair
    ''' for the rest of the form. Any failure is swallowed and leaves earlier selection values in
    ''' place.
    ''' </summary>
    Private Sub HandleDynamicButtonClick(sender As Object, e As EventArgs)
        Try
            ' Retrieve the specific button that was clicked
            NumeroBotonSeleccionado = Convert.ToInt32(CType(sender, DevExpress.XtraEditors.PictureEdit).Name.Replace("b_p", String.Empty))

            ' For instance 12 these are the data and game folders the instance creators write for
            ' slot 12.
            InstanciaSelecSystem = UbicacionActualApp + StringResolver.GetString(1216400024) + NumeroBotonSeleccionado.ToString
            InstanciaSelec = UbicacionActualApp + StringResolver.GetString(1216401877) + NumeroBotonSeleccionado.ToString

            BarManager1.Form.BeginInvoke(New MethodInvoker(Sub()
                                                               ' The Integer is converted to its text form for the
                                                               ' caption, so slot 12 shows as "12".
                                                               ToolStripStatusLabel2.Caption = NumeroBotonSeleccionado
                                                           End Sub))


            ' The selected picture and label are looked up by name in XtraScrollableControl1,
            ' relying on the naming from BotonesInstancia.
            ControlImagenSelec = XtraScrollableControl1.Controls.Item("b_p" + NumeroBotonSeleccionado.ToString)
            ControlEtiquetaSelec = XtraScrollableControl1.Controls.Item("l_p" + NumeroBotonSeleccionado.ToString)
            InstanciasBotones()

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' All instance actions are enabled only when the game folder of slot N exists. Delete is also
    ''' allowed when only the data folder exists, so that leftover can be removed.
    ''' Otherwise every action is disabled.
    ''' </summary>
    Private Sub InstanciasBotones()
        ' A still busy side panel worker is asked to stop and not started a second time (that
        ' throws and would leave the actions below as they were).
        If BackgroundWorker2.IsBusy = True Then BackgroundWorker2.CancelAsync() Else BackgroundWorker2.RunWorkerAsync()

        If My.Computer.FileSystem.DirectoryExists(InstanciaSelec) = True Then
            AppHelpers.InvokeOnControl(iniciar11, Sub()
                                                      iniciar11.Enabled = True
                                                  End Sub)
            AppHelpers.InvokeOnControl(renombrar11, Sub()
                                                        renombrar11.Enabled = True
                                                    End Sub)
            AppHelpers.InvokeOnControl(icono11, Sub()
                                                    icono11.Enabled = True
                                                End Sub)
            AppHelpers.InvokeOnControl(editarmods11, Sub()
                                                         editarmods11.Enabled = True
                                                     End Sub)
            AppHelpers.InvokeOnControl(mapas11, Sub()
                                                    mapas11.Enabled = True
                                                End Sub)
            AppHelpers.InvokeOnControl(ubicacion11, Sub()
                                                        ubicacion11.Enabled = True
                                                    End Sub)
            AppHelpers.InvokeOnControl(borrar11, Sub()
                                                     borrar11.Enabled = True
                                                 End Sub)
        Else
            If My.Computer.FileSystem.DirectoryExists(InstanciaSelecSystem) = True Then
                AppHelpers.InvokeOnControl(borrar11, Sub()
                                                         borrar11.Enabled = True
                                                     End Sub)
            Else
                AppHelpers.InvokeOnControl(borrar11, Sub()
                                                         borrar11.Enabled = False
                                                     End Sub)

            End If
            AppHelpers.InvokeOnControl(iniciar11, Sub()
                                                      iniciar11.Enabled = False
                                                  End Sub)
            AppHelpers.InvokeOnControl(renombrar11, Sub()
                                                        renombrar11.Enabled = False
                                                    End Sub)
            AppHelpers.InvokeOnControl(icono11, Sub()
                                                    icono11.Enabled = False
                                                End Sub)
            AppHelpers.InvokeOnControl(editarmods11, Sub()
                                                         editarmods11.Enabled = False
                                                     End Sub)
            AppHelpers.InvokeOnControl(mapas11, Sub()
                                                    mapas11.Enabled = False
                                                End Sub)
            AppHelpers.InvokeOnControl(ubicacion11, Sub()
                                                        ubicacion11.Enabled = False
                                                    End Sub)

        End If

    End Sub

    ''' <summary>
    ''' Repeats the slot selection of HandleDynamicButtonClick without updating the action buttons.
    ''' It brings the picture and its label to the front so they draw above overlapping slots, then
    ''' records mouse offsets for later mouse handling.
    ''' </summary>
    Private Sub BotonesMouseDown(sender As Object, e As MouseEventArgs)
        Try
            Dim tb As DevExpress.XtraEditors.PictureEdit
            tb = DirectCast(sender, DevExpress.XtraEditors.PictureEdit)
            NumeroBotonSeleccionado = Convert.ToInt32(tb.Name.Replace("b_p", String.Empty))
            InstanciaSelecSystem = UbicacionActualApp + StringResolver.GetString(1216400024) + NumeroBotonSeleccionado.ToString
            InstanciaSelec = UbicacionActualApp + StringResolver.GetString(1216401877) + NumeroBotonSeleccionado.ToString

            Dim ctrlL As DevExpress.XtraEditors.LabelControl
            ctrlL = DirectCast(XtraScrollableControl1.Controls("l_p" & NumeroBotonSeleccionado.ToString), DevExpress.XtraEditors.LabelControl)
            tb.BringToFront()
            ctrlL.BringToFront()

            ' MousePosition is in screen coordinates while Location is relative to the scroll
            ' container. For example, the mouse at screen point (500, 300) over a picture at (40,
            ' 40) gives X = 460 and Y = 260.
            X = MousePosition.X - tb.Location.X
            Y = MousePosition.Y - tb.Location.Y
            ' The label's offsets are kept separately because the label sits at its own location,
            ' apart from the picture.
            X2 = MousePosition.X - ctrlL.Location.X
            Y2 = MousePosition.Y - ctrlL.Location.Y

        Catch
        End Try
    End Sub


End Class
