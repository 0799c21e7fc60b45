''' <summary>
''' Downloads an updater program and a new application executable into an "Updater" folder under the
''' application's location, checks each file against a hash held on Form1, then unpacks and launches
''' the updater. Load puts Form1.MMlink1 in the download list and starts BackgroundWorker1, which
''' adds Form1.UpdaterLink1 when Updater.exe is missing or its hash differs and deletes any earlier
''' application executable; its completion handler checks connectivity and starts the downloader on
''' that list. Each time the downloader completes, Downloader_Completed checks both files again,
''' queues any failed one from the second set of links, and gives up when a file's attempt counter
''' reaches 3. Once both files pass, it writes Updater.txt and starts BackgroundWorker2, which
''' extracts Updater.exe into the same folder; its completion handler starts Updater.exe and closes
''' the form. DownloadList, the attempt counters and ErrorUpdater are shared across these handlers.
''' </summary>
Public Class FormUpdater

    ''' <summary>
    ''' Holds the extraction error message that BackgroundWorker2_DoWork sets, for the completion
    ''' handler to read; Nothing means extraction succeeded.
    ''' </summary>
    Private ErrorUpdater As String
    ''' <summary>
    ''' URLs for the next download batch. Load seeds it, BackgroundWorker1 adds to it, and
    ''' Downloader_Completed clears and refills it after every batch.
    ''' </summary>
    Private DownloadList As New List(Of String)
    ''' <summary>
    ''' Built once, when the form is created, from Form1.UbicacionActualApp, so later changes to
    ''' that value do not move the target folder.
    ''' </summary>
    Private RutaUpdater As String = Form1.UbicacionActualApp & "\Updater\"

    ''' <summary>
    ''' Number of checks per downloaded file, counted from 1 as Load sets it; Downloader_Completed
    ''' aborts when a counter reaches 3.
    ''' </summary>
    Private intentoUpdater As Integer
    Private intentoActualizacion As Integer
    Private intentoDlls As Integer

    Private WithEvents Downloader As New Downloads.Classes.FileDownloaderPRO(False)

    Private Sub Downloader_StateChanged(sender As Object, e As EventArgs) Handles Downloader.StateChanged

    End Sub
    Private Sub Downloader_ProgressChanged(sender As Object, e As EventArgs) Handles Downloader.ProgressChanged

        ' Any error while updating the progress display is ignored, so a failed UI update does not
        ' break the download's event flow.
        On Error Resume Next

        AppHelpers.InvokeOnControl(ProgressBarControl1, Sub()
                                                            ' Shows the current file's percentage, not the
                                                            ' batch's, so the bar restarts for each file in the
                                                            ' list.
                                                            ProgressBarControl1.EditValue = Downloader.CurrentFilePercentage
                                                        End Sub)
        AppHelpers.InvokeOnControl(LabelVel, Sub()
                                                 LabelVel.Text = $"{Downloads.Classes.FileDownloaderPRO.FormatSizeBinary(Downloader.CurrentFileProgress, 2)} / {Downloads.Classes.FileDownloaderPRO.FormatSizeBinary(Downloader.CurrentFileSize, 2)} ({Downloader.CurrentFilePercentage}%)"
                                             End Sub)

    End Sub
    Private Sub Downloader_FileDownloadAttempting(sender As Object, e As EventArgs) Handles Downloader.FileDownloadAttempting

        AppHelpers.InvokeOnControl(LabelVel, Sub()
                                                 LabelVel.Text = $"Descargando {Downloader.CurrentFile.FileName}"
                                             End Sub)

    End Sub
    Private Sub Downloader_Completed(sender As Object, e As EventArgs) Handles Downloader.Completed

        AppHelpers.InvokeOnControl(LabelVel, Sub()
                                                 LabelVel.Text = $"Descargado"
                                             End Sub)
        CheckForIllegalCrossThreadCalls = False

        ' The list is rebuilt from scratch, so it ends up holding only the files that failed this
        ' check.
        DownloadList.Clear()

        Try

            If My.Computer.FileSystem.FileExists(RutaUpdater & "Updater.exe") Then
                ' A file that exists but hashes differently counts as a failed attempt, just like
                ' a missing file.
                If AppHelpers.ComputeDefaultFileHash(RutaUpdater & "Updater.exe").Equals(Form1.UpdaterSha1) = False Then
                    intentoUpdater += 1
                    ' Counters start at 1, so the first failed check raises one to 2 and queues
                    ' the second link; a failure after that retry reaches 3 and aborts.
                    If intentoUpdater = 3 Then
                        AppHelpers.ShowMessageBox("No se ha podido descargar el Actualizador de RensaVel, por favor revisa tu conexión a internet, si persiste el error, reinstala RensaVel.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Close()
                        Exit Sub
                    End If
                    DownloadList.Add(Form1.UpdaterLink2)
                End If
            Else
                intentoUpdater += 1
                If intentoUpdater = 3 Then
                    AppHelpers.ShowMessageBox("No se ha podido descargar el Actualizador de RensaVel, por favor revisa tu conexión a internet, si persiste el error, reinstala RensaVel.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Close()
                    Exit Sub
                End If
                DownloadList.Add(Form1.UpdaterLink2)
            End If

            ' Reached only if the updater check did not abort; the application executable is
            ' checked the same way against Form1.MMsha1.
            If My.Computer.FileSystem.FileExists(RutaUpdater & "RensaVel_Deluxe.PRO.exe") Then
                If AppHelpers.ComputeDefaultFileHash(RutaUpdater & "RensaVel_Deluxe.PRO.exe").Equals(Form1.MMsha1) = False Then
                    intentoActualizacion += 1
                    If intentoActualizacion = 3 Then
                        AppHelpers.ShowMessageBox("No se ha podido descargar la última versión de RensaVel, por favor revisa tu conexión a internet, si persiste el error, reinstala RensaVel.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Close()
                        Exit Sub
                    End If
                    DownloadList.Add(Form1.MMlink2)
                End If
            Else
                intentoActualizacion += 1
                If intentoActualizacion = 3 Then
                    AppHelpers.ShowMessageBox("No se ha podido descargar la última versión de RensaVel, por favor revisa tu conexión a internet, si persiste el error, reinstala RensaVel.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Close()
                    Exit Sub
                End If
                DownloadList.Add(Form1.MMlink2)
            End If


            ' A non-empty list means some file failed, so the downloader runs again and this
            ' handler exits; Completed fires again and repeats these checks.
            If DownloadList.Count <> 0 Then
                With Downloader
                    .Files.Clear()
                    .LocalDirectory = RutaUpdater
                    For Each file In DownloadList
                        .Files.Add(New Downloads.Classes.FileDownloaderPRO.DownloadFile(file))
                    Next
                    .Start()
                End With
                Exit Sub
            Else
                ' CodeBase gives the running assembly's location as a URI string, and GetFileName
                ' keeps its last segment; for example, a location ending in "/App.exe" yields
                ' "App.exe".
                Dim MmName As String = IO.Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly().CodeBase)
                ' Writes space-separated key=value settings for the updater: the update flag, the
                ' application's folder, the executable name from above, and autostart turned off.
                AppHelpers.WriteTextFile(RutaUpdater & "Updater.txt", "_updating=true _ubicación=" & Form1.UbicacionActualApp & " _exeName=" & MmName & " _autoStart=false")
            End If

        Catch ex As Exception
            AppHelpers.ShowMessageBox("Error: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Close()
            Exit Sub
        End Try

        ' Reached only when both files passed their hash checks and the settings file was written;
        ' extraction and launch happen on BackgroundWorker2.
        If BackgroundWorker2.IsBusy Then BackgroundWorker2.CancelAsync()
        BackgroundWorker2.RunWorkerAsync()

    End Sub
    Private Sub Downloader_CancelRequested(sender As Object, e As EventArgs) Handles Downloader.CancelRequested

        AppHelpers.InvokeOnControl(LabelVel, Sub()
                                                 LabelVel.Text = $"Solicitando Cancelación"
                                             End Sub)

    End Sub
    Private Sub Downloader_DeletingFilesAfterCancel(sender As Object, e As EventArgs) Handles Downloader.DeletingFilesAfterCancel

        AppHelpers.InvokeOnControl(LabelVel, Sub()
                                                 LabelVel.Text = $"Eliminando archivos."
                                             End Sub)

    End Sub
    ''' <summary>
    ''' A cancelled download returns the bar to zero. The list and counters are left as they are.
    ''' </summary>
    Private Sub Downloader_Canceled(sender As Object, e As EventArgs) Handles Downloader.Canceled

        AppHelpers.InvokeOnControl(LabelVel, Sub()
                                                 LabelVel.Text = $"Cancelado"
                                             End Sub)

        AppHelpers.InvokeOnControl(ProgressBarControl1, Sub()
                                                            ProgressBarControl1.EditValue = 0
                                                        End Sub)

    End Sub

    Private Sub FormUpdater_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        CheckForIllegalCrossThreadCalls = False

        ' The empty string is passed to the same presence call that FormClosing makes.
        AppHelpers.UpdatePresence("")

        AppHelpers.InvokeOnControl(LabelVel, Sub()
                                                 LabelVel.Text = $"Iniciando..."
                                             End Sub)

        AppHelpers.InvokeOnControl(ProgressBarControl1, Sub()
                                                            ProgressBarControl1.EditValue = 0
                                                        End Sub)

        DownloadList.Clear()
        ' The application executable's first link is always queued, even when a copy already
        ' exists; BackgroundWorker1 deletes that copy.
        DownloadList.Add(Form1.MMlink1)

        intentoUpdater = 1
        intentoActualizacion = 1
        intentoDlls = 1

        ' Starts the file checks off the UI thread; the download itself is started from the
        ' completion handler on the UI thread.
        If BackgroundWorker1.IsBusy Then BackgroundWorker1.CancelAsync()
        BackgroundWorker1.RunWorkerAsync()

    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try

            Dim UpdaterPath As String = RutaUpdater & "Updater.exe"

            ' Queues the updater only when it is missing or its hash differs, so a valid copy left
            ' in the folder is not downloaded again.
            If My.Computer.FileSystem.FileExists(UpdaterPath) Then
                If AppHelpers.ComputeDefaultFileHash(UpdaterPath).Equals(Form1.UpdaterSha1) = False Then
                    DownloadList.Add(Form1.UpdaterLink1)
                End If
            Else
                DownloadList.Add(Form1.UpdaterLink1)
            End If

            ' Removing the previous executable means the later hash check in Downloader_Completed
            ' sees only the copy downloaded in this run.
            If My.Computer.FileSystem.FileExists(RutaUpdater & "RensaVel_Deluxe.PRO.exe") Then
                IO.File.Delete(RutaUpdater & "RensaVel_Deluxe.PRO.exe")
            End If

        Catch
        End Try
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try

            ' Checked after the file work and before anything is downloaded; without a connection
            ' the form closes and no download starts.
            If AppHelpers.IsOnline = False Then
                AppHelpers.ShowMessageBox("No hay conexión a internet.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Close()
                Exit Sub
            End If

            ' The folder must exist before it is set as the downloader's LocalDirectory.
            If Not IO.Directory.Exists(RutaUpdater) Then IO.Directory.CreateDirectory(RutaUpdater)

            With Downloader
                .Files.Clear()
                .LocalDirectory = RutaUpdater
                For Each file In DownloadList
                    .Files.Add(New Downloads.Classes.FileDownloaderPRO.DownloadFile(file))
                Next
                .Start()
            End With

        Catch ex As Exception
            AppHelpers.ShowMessageBox("Error: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Close()
            Exit Sub
        End Try
    End Sub


    Private Sub BackgroundWorker2_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Try

            ' Cleared first so that an error from an earlier run is not reported again.
            ErrorUpdater = Nothing

            ' Updater.exe, already verified by hash, is handed to ExtractZipArchive, which unpacks
            ' it into the same Updater folder.
            AppHelpers.ExtractZipArchive(RutaUpdater & "Updater.exe", RutaUpdater)

        Catch ex As Exception
            ' The exception is stored rather than thrown, so the completion handler on the UI
            ' thread can report it.
            ErrorUpdater = ex.Message
        End Try
    End Sub
    Private Sub BackgroundWorker2_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        Try

            ' In Visual Basic, a string compared with Nothing treats Nothing and "" as equal, so
            ' an empty message also counts as success.
            If ErrorUpdater <> Nothing Then
                AppHelpers.ShowMessageBox("Error: " & ErrorUpdater, "Error de descompresión", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
                Exit Sub
            End If

            ' Reached only after extraction reported no error. Close below runs after a launch
            ' attempt, whether it succeeded or failed.
            Process.Start(RutaUpdater & "Updater.exe")

        Catch ex As Exception
            AppHelpers.ShowMessageBox("Error: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Close()
    End Sub


    Private Sub FormUpdater_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Stopping here also covers the Close calls inside the download and worker handlers.
            ' Errors are swallowed, so closing is never blocked.
            Downloader.Stop()
            If BackgroundWorker1.IsBusy Then BackgroundWorker1.CancelAsync()
            If BackgroundWorker2.IsBusy Then BackgroundWorker2.CancelAsync()
            AppHelpers.UpdatePresence("")
        Catch
        End Try
    End Sub

End Class
