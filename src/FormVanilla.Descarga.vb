Imports System.IO
Imports DevExpress.XtraEditors
Imports ValmeLio.Downloads.Classes

Partial Public Class FormVanilla
    Inherits DevExpress.XtraEditors.XtraForm

#Region " 0. ░ VARIABLES PARA DESCARGAR "

#End Region

#Region " 1. ░ CONTROLES DE PAUSE STOP RESUME"

    ''' <summary>
    ''' The click is passed straight to the downloader; the enabled state of the pause, resume and
    ''' stop buttons is refreshed afterwards by the StateChanged handler, not here.
    ''' </summary>
    Private Sub BtnPause_Click(sender As Object, e As EventArgs) Handles btnPause.Click
        Downloader.Pause()
    End Sub

    ''' <summary>
    ''' Same pattern as pause: the downloader does the work, and StateChanged then sets which of the
    ''' three buttons can be clicked.
    ''' </summary>
    Private Sub BtnResume_Click(sender As Object, e As EventArgs) Handles btnResume.Click
        Downloader.Resume()
    End Sub

    ''' <summary>
    ''' FormClosing calls the same Downloader.Stop, so this button and closing the form go through
    ''' one path.
    ''' </summary>
    Private Sub BtnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        Downloader.Stop()
    End Sub

#End Region

#Region " 2. ░ DOWNLOADER "

#Region " a) ░  StateChanged: usado para actualizar los botones de pausa, continuar, parar. "

    ''' <summary>
    ''' StateChanged can arrive on the downloader's thread, so each button is set through
    ''' InvokeOnControl. CanStop, CanPause and CanResume are read inside each lambda, so each button
    ''' reflects the downloader's state when its lambda runs, not when the event fired.
    ''' </summary>
    Private Sub Downloader_StateChanged(sender As Object, e As EventArgs) Handles Downloader.StateChanged

        AppHelpers.InvokeOnControl(
                btnStop,
                New System.Windows.Forms.MethodInvoker(Sub() btnStop.Enabled = Downloader.CanStop))
        AppHelpers.InvokeOnControl(
                btnPause,
                New System.Windows.Forms.MethodInvoker(Sub() btnPause.Enabled = Downloader.CanPause))
        AppHelpers.InvokeOnControl(
                btnResume,
                New System.Windows.Forms.MethodInvoker(Sub() btnResume.Enabled = Downloader.CanResume))

    End Sub

#End Region

#Region " b) ░  CalculationFileSizesStarted: usado para iniciar el cálculo del tamaño de los archivos. "

    ''' <summary>
    ''' Shows a fixed "calculating size" text. CalculatingFileSize later replaces it with a message
    ''' that carries the file number.
    ''' </summary>
    Private Sub Downloader_CalculationFileSizesStarted(sender As Object, e As EventArgs) Handles Downloader.CalculationFileSizesStarted
        AppHelpers.InvokeOnControl(
                LabelTamaño,
                New System.Windows.Forms.MethodInvoker(Sub()
                                                           LabelTamaño.Text = Language.Label_1622312159_Calculando_tamaño
                                                       End Sub))
    End Sub

#End Region

#Region " c) ░  CalculatingFileSize: usado para llevar un progreso del cálculo del tamaño de los archivos. "

    ''' <summary>
    ''' The event hands over the number of the file being measured as fileNumber.
    ''' </summary>
    Private Sub Downloader_CalculationFileSize(sender As Object, fileNumber As Integer) Handles Downloader.CalculatingFileSize
        AppHelpers.InvokeOnControl(
                LabelTamaño,
                New System.Windows.Forms.MethodInvoker(Sub()
                                                           ' fileNumber fills placeholder {0} of the localized
                                                           ' text, and "..." is appended after the format
                                                           ' string.
                                                           LabelTamaño.Text = String.Format(Language.Label_1622312164_Calculando_tamaño__0_ + "...", fileNumber)
                                                       End Sub))
    End Sub

#End Region

#Region " d) ░  ProgressChanged: usado para actualizar los componentes progress bar y etiquetas (velocidad, an bytes recibidos). "

    Private Sub Downloader_ProgressChanged(sender As Object, e As EventArgs) Handles Downloader.ProgressChanged

        ' Any error raised by a statement below is skipped and the next statement runs, so a
        ' failed progress-bar update does not prevent the speed label from updating.
        On Error Resume Next

        ' primera etiqueta
        AppHelpers.InvokeOnControl(
                ProgressBarControl1,
                New System.Windows.Forms.MethodInvoker(
                Sub()
                    ' The bar shows the percentage of the current file only, so it restarts for
                    ' each file in the list.
                    ProgressBarControl1.EditValue = Downloader.CurrentFilePercentage
                End Sub))

        ' segunda etiqueta
        AppHelpers.InvokeOnControl(
                    LabelVel,
                    New System.Windows.Forms.MethodInvoker(
                Sub()
                    ' The speed goes through FormatSizeBinary with two decimals, and the localized
                    ' per-second suffix is appended after it.
                    LabelVel.Text = FileDownloaderPRO.FormatSizeBinary(Downloader.DownloadSpeed, 2) + Language.Label_1622312198_ps

                End Sub))
    End Sub

#End Region

#Region " e) ░  FileDownloadAttempting: usado para actualizar la etiqueta (5) con los intentos de descarga. "

    ''' <summary>
    ''' The name of the file the downloader is currently trying fills placeholder {0} of the
    ''' localized text.
    ''' </summary>
    Private Sub Downloader_FileDownloadAttempting(sender As Object, e As EventArgs) Handles Downloader.FileDownloadAttempting

        AppHelpers.InvokeOnControl(
                LabelEstado,
                New System.Windows.Forms.MethodInvoker(
                Sub()
                    LabelEstado.Text = String.Format(Language.Label_1622312211_Intentando_descargar_archivo, Downloader.CurrentFile.FileName)
                End Sub))
    End Sub

#End Region

#Region " f) ░  FileDownloadStarted: actualiza las etiquetas 5 (progreso de descarga) y 4 (tamaño de los archivos recibidos / tamaño de los archivos). "

    Private Sub Downloader_FileDownloadStarted(sender As Object, e As EventArgs) Handles Downloader.FileDownloadStarted

        AppHelpers.InvokeOnControl(
                LabelEstado,
                New System.Windows.Forms.MethodInvoker(
                Sub()
                    ' The file name is concatenated onto the localized text first, and the
                    ' combined string is then passed to String.Format with no arguments.
                    LabelEstado.Text = String.Format(Language.Label_1622312226_Descargando_archivo_ + Downloader.CurrentFile.FileName)
                End Sub))

        AppHelpers.InvokeOnControl(
                LabelTamaño,
                New System.Windows.Forms.MethodInvoker(
                Sub()
                    ' The size shown is the current file's size, not a total for all files,
                    ' formatted with two decimals.
                    LabelTamaño.Text = String.Format(Language.Label_1622312242_Tamaño__0_, FileDownloaderPRO.FormatSizeBinary(Downloader.CurrentFileSize, 2))
                End Sub))

    End Sub

#End Region

#Region " g) ░  Completed: ocurre cuando la descarga ha finalizado. "

    ''' <summary>
    ''' After the labels are reset, control branches on Plataforma. One case starts BgFinalVanilla.
    ''' Another checks the downloaded jar, downloads it again if it fails the size test, and
    ''' otherwise runs it, shows the installer dialog and starts BgFinalForge. Cases with no body
    ''' stop after the label updates.
    ''' </summary>
    Private Sub Downloader_Completed(sender As Object, e As EventArgs) Handles Downloader.Completed

        ' The downloader raises Completed on its own thread; the steps below open dialogs, close the
        ' form and start the final workers, so they run on the form's thread.
        If Me.InvokeRequired Then
            ' Me.Invoke waits while this handler runs again on the form's thread. Exit Sub stops
            ' the original call from repeating every step a second time.
            Me.Invoke(New EventHandler(AddressOf Downloader_Completed), sender, e)
            Exit Sub
        End If

        ' Etiqueta estado
        AppHelpers.InvokeOnControl(
                LabelEstado, New System.Windows.Forms.MethodInvoker(Sub() LabelEstado.Text = String.Format(Language.Label_1622312251_Descarga_completa___Archivos__0_, Downloader.Files.Count.ToString)))

        ' Etiqueta tamaño
        AppHelpers.InvokeOnControl(
                LabelTamaño, New System.Windows.Forms.MethodInvoker(Sub() LabelTamaño.Text = Nothing))

        ' Etiqueta Velocidad
        AppHelpers.InvokeOnControl(
                LabelVel, New System.Windows.Forms.MethodInvoker(Sub() LabelVel.Text = Language.Label_1622312257_Descarga_completa))

        ' This is the first progress step after the download. The branch that ends in BgFinalForge
        ' raises it to 20.
        AppHelpers.InvokeOnControl(
                ProgressBarControl1, New System.Windows.Forms.MethodInvoker(Sub() ProgressBarControl1.EditValue = 10))

        ' Cleared so the final workers do not report an error message left over from an earlier
        ' step.
        MinecraftVersionLoader.ErrorMessage = Nothing

        ' Plataforma is compared with resolved strings and localized labels. A value that matches
        ' no case only gets the label updates above.
        Select Case Plataforma
            Case StringResolver.GetString(1216358383)
                ' A worker that is still running is asked to cancel before a new run is started.
                If BgFinalVanilla.IsBusy = True Then
                    BgFinalVanilla.CancelAsync()
                End If
                BgFinalVanilla.RunWorkerAsync()

            Case Language.Label_1622311970_Cliente_Vanilla

            Case StringResolver.GetString(1216358170)
                ' This is the version's base folder. The retry below sends the downloader to this
                ' folder plus the same suffix that builds ArchivoJar, so the new file lands where
                ' the check looks.
                Dim CarpetaInstaladora As String = MinecraftVersionLoader.InstallDirectory + MinecraftVersionLoader.SelectedVersion

                ' Cambio la señal de progreso
                AppHelpers.InvokeOnControl(
                    ProgressBarControl1, New System.Windows.Forms.MethodInvoker(Sub() ProgressBarControl1.EditValue = 20))

                ' Comprobación del archivo jar:

                Dim ArchivoJar As String

                Dim Informacion As FileInfo

                ' The downloader saved the installer in its folder under the file's own name.
                ArchivoJar = Path.Combine(MinecraftVersionLoader.InstallDirectory + MinecraftVersionLoader.SelectedVersion + StringResolver.GetString(1216403910), MinecraftVersionLoader.ServerUrl)

                ' For a missing file, GetFileInfo still returns an object, whose Exists is False,
                ' so the test below can be run without a separate existence check.
                Informacion = My.Computer.FileSystem.GetFileInfo(ArchivoJar)
                ' A missing file, or one longer than the limit in Language.key1, goes on. An
                ' existing file at or below that length is treated as a bad download, deleted and
                ' fetched again.
                If Not Informacion.Exists OrElse Informacion.Length > CLng(Language.key1) Then
                    ' Continúa si el archivo es verdadero; si no se descargó, el aviso de abajo lo dice
                Else

                    ' Elimina el archivo falso.
                    File.Delete(ArchivoJar)

                    ' Limpia la lista de archivos para descargar
                    MinecraftVersionLoader.DownloadUrls.Clear()
                    ' Añade de nuevo el archivo a la lista
                    MinecraftVersionLoader.DownloadUrls.Add(MinecraftVersionLoader.OptifineLabel)

                    ' The downloader is reloaded with the single OptifineLabel entry and
                    ' restarted. When that download finishes, Completed fires again and this
                    ' branch repeats the size check on the new file.
                    With Downloader
                        'Limpia lo que tenga dentro
                        .Files.Clear()
                        .LocalDirectory = CarpetaInstaladora + StringResolver.GetString(1216403910)

                        ' Vuelve añadir
                        For Each _FileUrl As String In MinecraftVersionLoader.DownloadUrls
                            ' Each URL string is wrapped in a DownloadFile entry. The list holds
                            ' just the one entry added above.
                            .Files.Add(New FileDownloaderPRO.DownloadFile(_FileUrl))
                        Next

                        'Y descarga el archivo
                        .Start()
                    End With

                    ' The rest of this branch waits for the next Completed event from the
                    ' restarted download.
                    Exit Sub

                End If

                ' Estado de "Guardando archivo"
                AppHelpers.InvokeOnControl(
                    LabelEstado, New System.Windows.Forms.MethodInvoker(Sub() LabelEstado.Text = Language.Label_1622312262_Instalando_en_el_sistema))
                ' Tamaño vacío
                AppHelpers.InvokeOnControl(
                    LabelTamaño, New System.Windows.Forms.MethodInvoker(Sub() LabelTamaño.Text = Nothing))

                ' Velocidad vacío
                AppHelpers.InvokeOnControl(
                    LabelVel, New System.Windows.Forms.MethodInvoker(Sub() LabelVel.Text = Nothing))

                ' Before the installer runs, a fixed resolved text is written to a path built from
                ' ForgeVersionUrl and a resolved suffix.
                AppHelpers.WriteTextFile(MinecraftVersionLoader.ForgeVersionUrl + StringResolver.GetString(1216357905),
                                         StringResolver.GetString(1216357960))

                ' Origen is moved into the installer folder under the version's name, replacing
                ' any file already there. If Origen does not exist, the move is skipped without a
                ' message.
                Dim Origen As String = MinecraftVersionLoader.InstallDirectory + MinecraftVersionLoader.SelectedVersion + StringResolver.GetString(1216357955)
                Dim Destino As String = MinecraftVersionLoader.InstallDirectory + MinecraftVersionLoader.SelectedVersion + StringResolver.GetString(1216403910) + MinecraftVersionLoader.SelectedVersion + StringResolver.GetString(1216357973)

                If File.Exists(Origen) Then My.Computer.FileSystem.MoveFile(Origen, Destino, True) ' Esto permite sobreescribir el archivo

                Try

                    ' Ejecutando el archivo la primera vez

                    If My.Computer.FileSystem.FileExists(ArchivoJar) Then
                        ' Process.Start hands the jar to the program the system associates with it
                        ' and returns without waiting for that program to finish.
                        System.Diagnostics.Process.Start(ArchivoJar)
                    Else
                        AppHelpers.ShowMessageBox(Language.Label_1622312309_Archivo_inexistente__no_se_creó_la_primera_vez__Borrando_el_directorio,
                                                  Language.Label_1622303255_ERROR_CRÍTICO,
                                                  MessageBoxButtons.OK,
                                                  MessageBoxIcon.Stop)
                        ' Closing raises FormClosing, which stops the downloader and asks every
                        ' busy worker to cancel. Exit Sub keeps the installer dialog from opening.
                        Me.Close()
                        Exit Sub
                    End If

                Catch ex As Exception

                    ' Si me da error, es que no hay RAM o que no ejecutó la primera vez.
                    AppHelpers.ShowMessageBox(Language.Label_1622312345_No_se_ejecutó_el_servidor_la_primera_vez_o_existe_algún_error_no_controlado__Asegúrese_de_tener_la_memoria_RAM_necesaria_para_ejecutarlo_o_puede_haber_un_error_al_copiar_los_archivos_innecesarios_para_la_ejecución__Por_favor_revise_los_logs_y_comuníquese_con_el_soporte_y_espere_al_nuevo_lanzamiento,
                                              Language.Label_1622303255_ERROR_CRÍTICO,
                                              MessageBoxButtons.OK,
                                              MessageBoxIcon.Stop)
                    ' A failure to start the jar ends the flow the same way as a missing jar:
                    ' message, close, exit.
                    Me.Close()
                    Exit Sub

                End Try

                ' Both windows stay hidden while the installer dialog is open. ShowDialog blocks
                ' until that dialog closes, and then both windows are shown again.
                My.Forms.Form1.Hide()
                Me.Hide()
                My.Forms.FormInstalador.ShowDialog()
                My.Forms.Form1.Show()
                Me.Show()

                ' The dialog's outcome is read from Form1.ForgeInstallerResult. False closes this
                ' form without starting the final worker.
                If Not Form1.ForgeInstallerResult Then
                    Me.Close()
                    Exit Sub
                End If

                ' Same cancel-then-start pattern as BgFinalVanilla in the first case.
                If BgFinalForge.IsBusy = True Then
                    BgFinalForge.CancelAsync()
                End If
                BgFinalForge.RunWorkerAsync()

            Case Language.Label_1622311590_Servidor_Vanilla

            Case StringResolver.GetString(1216358028)

        End Select

    End Sub

#End Region

#Region " 3. ░ ESTADOS DEL DOWNLOADER "

#Region " a) ░  CancelRequested: actualiza la etiquta 5 (Solicitando cancelar operaciones). "

    ''' <summary>
    ''' Each of the cancellation events only rewrites LabelEstado, so it shows which cancellation
    ''' stage was reported last.
    ''' </summary>
    Private Sub Downloader_CancelRequested(sender As Object, e As EventArgs) Handles Downloader.CancelRequested

        AppHelpers.InvokeOnControl(
                LabelEstado, New System.Windows.Forms.MethodInvoker(Sub() LabelEstado.Text = Language.Label_1622312365_Solicitando_cancelar_operaciones))
    End Sub

#End Region

#Region " b) ░  DeletingFilesAfterCancel: actualiza la etiquta 5 (Eliminando archivos, tras la cancelación). "

    ''' <summary>
    ''' Runs while the downloader removes the files it had already saved, after a cancel.
    ''' </summary>
    Private Sub Downloader_DeletingFilesAfterCancel(sender As Object, e As EventArgs) Handles Downloader.DeletingFilesAfterCancel
        AppHelpers.InvokeOnControl(
                LabelEstado, New System.Windows.Forms.MethodInvoker(Sub() LabelEstado.Text = Language.Label_1622312387_Eliminando_archivos_descargados))
    End Sub

#End Region

#Region " c) ░  Canceled: usado para actualizar los labels. "

    ''' <summary>
    ''' Resets the bar to 0 and clears the size label. The speed label gets the same "download
    ''' complete" text that Completed uses.
    ''' </summary>
    Private Sub Downloader_Canceled(sender As Object, e As EventArgs) Handles Downloader.Canceled

        ' Label estado
        AppHelpers.InvokeOnControl(
        LabelEstado, New System.Windows.Forms.MethodInvoker(Sub() LabelEstado.Text = Language.Label_1622312415_Descarga_cancelada))

        ' Literalmente el progreso
        AppHelpers.InvokeOnControl(
                ProgressBarControl1, New System.Windows.Forms.MethodInvoker(Sub() ProgressBarControl1.EditValue = 0))

        ' Label velocidad
        AppHelpers.InvokeOnControl(LabelVel, New System.Windows.Forms.MethodInvoker(Sub() LabelVel.Text = Language.Label_1622312257_Descarga_completa))

        ' Label tamaño
        AppHelpers.InvokeOnControl(LabelTamaño, New System.Windows.Forms.MethodInvoker(Sub() LabelTamaño.Text = Nothing))
    End Sub

#End Region

#End Region

#End Region

End Class
