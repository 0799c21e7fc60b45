' Runs a two-stage modpack update from the updater JSON held on Form1. BackgroundWorker1 builds a
' list of download URLs for the current pack version, and the downloader saves them into the
' instance's descargas folder. Each time the downloader completes, BackgroundWorker2 checks the
' downloaded files' hashes. It either queues one more download round, tracked by IntentoDescarga,
' or deletes listed entries, copies or extracts the downloads into .minecraft, and removes
' descargas. The workers hand FolderInstancia, ListaModsDescargar and TextoError from DoWork to
' RunWorkerCompleted, and a timer closes the form after success.
Imports ValmeLio.Downloads.Classes
Imports System.IO
Imports Ionic.Zip
Imports Newtonsoft.Json
Imports ViewModelFactory
Public Class FormUpdaterModpack

    ''' <summary>
    ''' Assigned only in BackgroundWorker1_DoWork, so the download setup, BackgroundWorker2 and
    ''' every path built from it depend on that worker having run first.
    ''' </summary>
    Dim FolderInstancia As String
    ''' <summary>
    ''' URLs queued for the downloader. Each worker's DoWork clears it first, so after
    ''' BackgroundWorker2 it holds only re-download links, and an empty list means nothing is
    ''' missing.
    ''' </summary>
    Dim ListaModsDescargar As New List(Of String)
    Dim ListaModsBorrar As New List(Of String)
    ''' <summary>
    ''' Seconds left on the closing countdown; reset to 4 just before Timer1 starts.
    ''' </summary>
    Dim segundo As Integer = 4
    ''' <summary>
    ''' Nothing means success. DoWork stores errors here and exits instead of throwing, so
    ''' RunWorkerCompleted tests this rather than e.Error. The literal "Verifica tu conexion a
    ''' internet." is compared exactly in BackgroundWorker1_RunWorkerCompleted, so the text set in
    ''' DoWork must stay identical for the password retry path to trigger.
    ''' </summary>
    Dim TextoError As String = Nothing
    ''' <summary>
    ''' Download round number: 1 for the first download, 2 once BackgroundWorker2 has queued a
    ''' re-download. BackgroundWorker1_DoWork resets it to 1.
    ''' </summary>
    Dim IntentoDescarga As Integer = 1

    ''' <summary>
    ''' Its events drive the status labels and buttons, and its Completed event starts the
    ''' verification stage.
    ''' </summary>
    Private WithEvents Downloader As New FileDownloaderPRO(True)

    Private Sub BtnPause_Click(sender As Object, e As EventArgs) Handles btnPause.Click
        Downloader.Pause()
    End Sub

    Private Sub BtnResume_Click(sender As Object, e As EventArgs) Handles btnResume.Click
        Downloader.Resume()
    End Sub

    ''' <summary>
    ''' Besides stopping the downloader, hides the progress panel at once.
    ''' </summary>
    Private Sub BtnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        Downloader.Stop()
        AppHelpers.InvokeOnControl(PanelControl2, Sub() PanelControl2.Visible = False)

    End Sub

    ''' <summary>
    ''' Re-reads CanStop, CanPause and CanResume on every state change, so the three buttons always
    ''' follow the downloader's current state.
    ''' </summary>
    Private Sub Downloader_StateChanged(sender As Object, e As EventArgs) Handles Downloader.StateChanged
        AppHelpers.InvokeOnControl(btnStop, Sub() btnStop.Enabled = Downloader.CanStop)
        AppHelpers.InvokeOnControl(btnPause, Sub() btnPause.Enabled = Downloader.CanPause)
        AppHelpers.InvokeOnControl(btnResume, Sub() btnResume.Enabled = Downloader.CanResume)
    End Sub

    Private Sub Downloader_ProgressChanged(sender As Object, e As EventArgs) Handles Downloader.ProgressChanged
        ' Any exception while reading the downloader values or formatting the text is ignored, so
        ' a failed refresh just skips that update.
        On Error Resume Next

        AppHelpers.InvokeOnControl(ProgressBarControl1, Sub() ProgressBarControl1.EditValue = Downloader.CurrentFilePercentage())
        ' Builds two lines joined by CR LF, e.g. "Descargando: 1.5 MiB/3 MiB - Progreso: 50%" then
        ' "Velocidad de descarga: ...", with a trailing CR LF.
        AppHelpers.InvokeOnControl(LabelVel, Sub() LabelVel.Text = String.Format("Descargando: {0}/{1} - Progreso: {2}%", FileDownloaderPRO.FormatSizeBinary(Downloader.CurrentFileProgress), FileDownloaderPRO.FormatSizeBinary(Downloader.CurrentFileSize), Downloader.CurrentFilePercentage()).ToString() + Chr(13) + Chr(10) + String.Format("Velocidad de descarga: {0}", FileDownloaderPRO.FormatSizeBinary(Downloader.DownloadSpeed).ToString() + Chr(13) + Chr(10) + ""))
    End Sub

    Private Sub Downloader_FileDownloadAttempting(sender As Object, e As EventArgs) Handles Downloader.FileDownloadAttempting
        AppHelpers.InvokeOnControl(LabelEstado, Sub() LabelEstado.Text = String.Format("Descargando: {0}", Downloader.CurrentFile.FileName))
    End Sub

    Private Sub Downloader_FileDownloadStarted(sender As Object, e As EventArgs) Handles Downloader.FileDownloadStarted
        AppHelpers.InvokeOnControl(LabelEstado, Sub() LabelEstado.Text = String.Format("Descargando: " + Downloader.CurrentFile.FileName))
    End Sub

    ''' <summary>
    ''' Fires after each download round, including the re-download round, so BackgroundWorker2
    ''' verifies and installs after every round.
    ''' </summary>
    Private Sub Downloader_Completed(sender As Object, e As EventArgs) Handles Downloader.Completed
        AppHelpers.InvokeOnControl(LabelEstado, Sub() LabelEstado.Text = String.Format("Descarga Finalizada. Archivos descargados: {0}", Downloader.Files.Count.ToString()))
        AppHelpers.InvokeOnControl(LabelVel, Sub() LabelVel.Text = "Descargando: 0/0 - Progreso: 0%" + Chr(13) + Chr(10) + "Velocidad de descarga: 0")

        If BackgroundWorker2.IsBusy Then
            BackgroundWorker2.CancelAsync()
        End If
        BackgroundWorker2.RunWorkerAsync()
    End Sub

    Private Sub Downloader_CancelRequested(sender As Object, e As EventArgs) Handles Downloader.CancelRequested
        AppHelpers.InvokeOnControl(LabelEstado, Sub() LabelEstado.Text = "Cancelando descarga...")
    End Sub

    Private Sub Downloader_DeletingFilesAfterCancel(sender As Object, e As EventArgs) Handles Downloader.DeletingFilesAfterCancel
        AppHelpers.InvokeOnControl(LabelEstado, Sub() LabelEstado.Text = "Eliminando archivos descargados parcialmente...")
    End Sub

    Private Sub Downloader_Canceled(sender As Object, e As EventArgs) Handles Downloader.Canceled
        ' Resets the status, progress bar and labels, waits three seconds on the thread raising
        ' the event, then closes the form.
        AppHelpers.InvokeOnControl(LabelEstado, Sub() LabelEstado.Text = "Descarga cancelada")
        AppHelpers.InvokeOnControl(ProgressBarControl1, Sub() ProgressBarControl1.EditValue = 0)
        AppHelpers.InvokeOnControl(LabelVel, Sub() LabelVel.Text = "Descargando: 0/0 - Progreso: 0%" + Chr(13) + Chr(10) + "Velocidad de descarga: 0")
        Threading.Thread.Sleep(3000)
        Me.Close()
    End Sub

    Private Sub FormUpdaterModpack_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Control.CheckForIllegalCrossThreadCalls = False
        AppHelpers.InvokeOnControl(PanelControl1, Sub() PanelControl1.Visible = True)
        AppHelpers.InvokeOnControl(PanelControl2, Sub() PanelControl2.Visible = False)
        AppHelpers.InvokeOnControl(PanelCheck, Sub() PanelCheck.Visible = False)

        ' Fills the first panel with pack name, version and changes from Form1, and focuses the
        ' start button.
        AppHelpers.InvokeOnControl(Label2, Sub() Label2.Text = Form1.PackNombre)
        AppHelpers.InvokeOnControl(Label3, Sub() Label3.Text = "Versión: " + Form1.PackVersion)
        AppHelpers.InvokeOnControl(TextBox1, Sub() TextBox1.Text = Form1.PackCambios)
        AppHelpers.InvokeOnControl(iniciar11, Sub() iniciar11.Enabled = True)
        AppHelpers.InvokeOnControl(iniciar11, Sub() iniciar11.Select())
        AppHelpers.InvokeOnControl(iniciar11, Sub() iniciar11.Focus())

        AppHelpers.InvokeOnControl(SimpleButton1, Sub() SimpleButton1.Enabled = True)

    End Sub

    ''' <summary>
    ''' Switches to the progress panel and disables the start button so the update cannot start
    ''' twice; the button is re-enabled only if starting the worker throws.
    ''' </summary>
    Private Sub Iniciar11_Click(sender As Object, e As EventArgs) Handles iniciar11.Click
        Try
            AppHelpers.InvokeOnControl(PanelControl1, Sub() PanelControl1.Visible = False)
            AppHelpers.InvokeOnControl(PanelControl2, Sub() PanelControl2.Visible = True)
            AppHelpers.InvokeOnControl(PanelCheck, Sub() PanelCheck.Visible = False)
            AppHelpers.InvokeOnControl(iniciar11, Sub() iniciar11.Enabled = False)

            If BackgroundWorker1.IsBusy Then
                BackgroundWorker1.CancelAsync()
            End If
            BackgroundWorker1.RunWorkerAsync()
        Catch
            AppHelpers.InvokeOnControl(iniciar11, Sub() iniciar11.Enabled = True)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Also re-run from BackgroundWorker1_RunWorkerCompleted after a password retry, so it resets
    ''' the error, round counter and list before rebuilding.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        TextoError = Nothing
        IntentoDescarga = 1
        ListaModsDescargar.Clear()

        ' Instance folder is the app location, a resolved string segment, and Form1.ModpackPlay
        ' joined as given.
        FolderInstancia = Form1.UbicacionActualApp & StringResolver.GetString(1216401877) & Form1.ModpackPlay
        Dim UriApp As String = FolderInstancia & "\updater.jar"
        Try
            Dim UpdatersJson As UpdateModpack = JsonConvert.DeserializeObject(Of UpdateModpack)(Form1.JsonLeidoUpdater)
            ' Only the first versiones entry whose version equals Form1.PackVersion is used; Exit
            ' For skips any later duplicates.
            For Each versiondata As Versiones In UpdatersJson.versiones
                If versiondata.version = Form1.PackVersion Then
                    ' With an https Up1 and an existing updater.jar, activation runs with Up1 and
                    ' the decrypted file text, and its result is read back through StatusMessage
                    ' and ProductVersion. If updater.jar is missing, nothing is queued for the
                    ' version. Without https, whatever ProductVersion AppHelpers already holds is
                    ' queued.
                    If versiondata.Up1.Contains("https://") = True Then
                        If My.Computer.FileSystem.FileExists(UriApp) Then
                            Try
                                AppHelpers.AuthorizedUser = versiondata.Up1
                                AppHelpers.ActivateLicenseAsync(AppHelpers.AuthorizedUser, AppHelpers.DecryptText(AppHelpers.ReadFileText(UriApp)), UriApp).GetAwaiter.GetResult()
                            Catch
                                TextoError = ("Verifica tu conexion a internet.")
                                Exit Sub
                            End Try
                            ' StatusMessage Nothing is success. "DatosFail" is mapped to the
                            ' connection message so the completion handler offers the password
                            ' retry, and any other message is shown as is.
                            If AppHelpers.StatusMessage = Nothing Then
                                If AppHelpers.ProductVersion = Nothing Then
                                Else
                                    ListaModsDescargar.Add(AppHelpers.ProductVersion)
                                End If
                            ElseIf AppHelpers.StatusMessage = "DatosFail" Then
                                TextoError = ("Verifica tu conexion a internet.")
                                Exit Sub
                            Else
                                TextoError = AppHelpers.StatusMessage
                                Exit Sub
                            End If
                        End If

                    Else
                        If AppHelpers.ProductVersion = Nothing Then
                        Else
                            ListaModsDescargar.Add(AppHelpers.ProductVersion)
                        End If
                    End If
                    Exit For
                End If
            Next
            ' Every descargar entry with a link1 is queued, independent of the version match
            ' above.
            For Each descargaMod As Descargar In UpdatersJson.descargar
                ' In VB, a string compared with Nothing using = also matches "", so empty links
                ' are skipped as well.
                If descargaMod.link1 = Nothing Then
                Else
                    ListaModsDescargar.Add(descargaMod.link1)
                End If
            Next
        Catch ex As Exception
            TextoError = "Error al obtener archivos: " + ex.Message
            Exit Sub
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        If TextoError = Nothing Then
            ' Downloads always land in FolderInstancia\descargas\, the folder BackgroundWorker2
            ' later hashes and installs from.
            If Not My.Computer.FileSystem.DirectoryExists(FolderInstancia & "\descargas") Then Directory.CreateDirectory(FolderInstancia & "\descargas")
            With Downloader
                .Files.Clear()
                .LocalDirectory = FolderInstancia & "\descargas\"
                For Each archivos As String In ListaModsDescargar
                    .Files.Add(New FileDownloaderPRO.DownloadFile(archivos))
                Next
                .Start()
            End With
        Else
            ' Connection failures show FormPassword modally. If that leaves ResponseType set,
            ' activation is retried with it and the whole first stage re-runs; otherwise the form
            ' reports "DatosFail" and closes.
            If TextoError = "Verifica tu conexion a internet." Then
                AppHelpers.AuthorizedEmail = "Error al descargar actualizador."
                FormPassword.ShowDialog()
                If Not AppHelpers.ResponseType = Nothing Then
                    ' This call blocks the UI thread until activation finishes, so it runs off the UI
                    ' context (its awaits would wait for the blocked thread). Restarting the worker is
                    ' allowed here because it is no longer busy once RunWorkerCompleted runs.
                    Task.Run(Function() AppHelpers.ActivateLicenseAsync(AppHelpers.AuthorizedUser, AppHelpers.ResponseType, FolderInstancia & "\updater.jar")).GetAwaiter.GetResult()
                    If AppHelpers.StatusMessage = Nothing Then
                        BackgroundWorker1.RunWorkerAsync()
                    Else
                        AppHelpers.ShowMessageBox(AppHelpers.StatusMessage & " La prueba no funciono porque esta en el instalador error", "Error al Descargar Instalador", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Me.Close()
                    End If
                Else
                    AppHelpers.ShowMessageBox("DatosFail", "Error al Descargar Instalador", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.Close()
                End If

            Else
                AppHelpers.ShowMessageBox(TextoError, "Error al Descargar Instalador", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Verification and install stage. DescargarModificado stays Nothing unless the version-level
    ''' archive is present in descargas.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        AppHelpers.InvokeOnControl(LabelEstado, Sub() LabelEstado.Text = "Revisando Mods para eliminar...")

        TextoError = Nothing
        Dim DescargarModificado As String = Nothing
        ListaModsDescargar.Clear()
        ListaModsBorrar.Clear()

        Try
            Dim UpdatersJson As UpdateModpack = JsonConvert.DeserializeObject(Of UpdateModpack)(Form1.JsonLeidoUpdater)
            For Each versiondata As Versiones In UpdatersJson.versiones
                If versiondata.version = Form1.PackVersion Then
                    ' The version-level file is checked only when sha1Up is set. A missing or
                    ' mismatched file queues AppHelpers.ProductId. String.Equals is ordinal and
                    ' case-sensitive, so sha1Up must match ComputeDefaultFileHash's output
                    ' exactly, letter case included.
                    If versiondata.sha1Up = Nothing Then
                    Else
                        ' EstaDentroDe keeps a fileUp such as "..\x.zip" from pointing outside
                        ' descargas; such a name counts as missing.
                        If EstaDentroDe(FolderInstancia & "\descargas\", FolderInstancia & "\descargas\" & versiondata.fileUp) AndAlso My.Computer.FileSystem.FileExists(FolderInstancia & "\descargas\" & versiondata.fileUp) Then
                            DescargarModificado = FolderInstancia & "\descargas\" & versiondata.fileUp
                            Dim hashOk As Boolean = AppHelpers.ComputeDefaultFileHash(FolderInstancia & "\descargas\" & versiondata.fileUp).Equals(versiondata.sha1Up)
                            If hashOk = True Then
                            Else
                                If AppHelpers.ProductId = Nothing Then
                                Else
                                    ListaModsDescargar.Add(AppHelpers.ProductId)
                                End If
                            End If
                        Else
                            If AppHelpers.ProductId = Nothing Then
                            Else
                                ListaModsDescargar.Add(AppHelpers.ProductId)
                            End If
                        End If
                    End If

                    Exit For
                End If
            Next
            ' Only entries with both link1 and sha1 are verified. A missing or mismatched file
            ' queues link2, and with no link2 nothing is queued, so the install goes ahead without
            ' that file.
            For Each descargaMod As Descargar In UpdatersJson.descargar
                If descargaMod.link1 = Nothing Then
                Else
                    If descargaMod.sha1 = Nothing Then
                    Else
                        If EstaDentroDe(FolderInstancia & "\descargas\", FolderInstancia & "\descargas\" & descargaMod.nombre) AndAlso My.Computer.FileSystem.FileExists(FolderInstancia & "\descargas\" & descargaMod.nombre) Then
                            Dim hashOk As Boolean = AppHelpers.ComputeDefaultFileHash(FolderInstancia & "\descargas\" & descargaMod.nombre).Equals(descargaMod.sha1)
                            If hashOk = True Then
                            Else
                                If descargaMod.link2 = Nothing Then
                                Else
                                    ListaModsDescargar.Add(descargaMod.link2)
                                End If
                            End If
                        Else
                            If descargaMod.link2 = Nothing Then
                            Else
                                ListaModsDescargar.Add(descargaMod.link2)
                            End If
                        End If
                    End If
                End If
            Next


            ' Installs only when nothing is left to re-download; otherwise the completion handler
            ' starts a second round and this worker runs again afterwards.
            If ListaModsDescargar.Count = 0 Then
                ' Deletions run before copies, so an entry listed both here and in descargar ends
                ' up as the new copy. Entries whose tipo is neither "archivo" nor "carpeta" are
                ' ignored.
                For Each borrarMod As Borrar In UpdatersJson.borrar
                    Select Case borrarMod.tipo
                        Case "archivo"
                            ' The target is FolderInstancia & "\.minecraft\" & ruta & nombre, so a
                            ' non-empty ruta must end with a separator. For example, ruta "mods/"
                            ' and nombre "a.jar" give "...\.minecraft\mods\a.jar".
                            If EstaDentroDe(FolderInstancia & "\.minecraft\", FolderInstancia & "\.minecraft\" & Replace(borrarMod.ruta, "/", "\") & borrarMod.nombre) AndAlso My.Computer.FileSystem.FileExists(FolderInstancia & "\.minecraft\" & Replace(borrarMod.ruta, "/", "\") & borrarMod.nombre) Then
                                AppHelpers.InvokeOnControl(LabelEstado, Sub() LabelEstado.Text = "Borrando..." + borrarMod.nombre)
                                File.Delete(FolderInstancia & "\.minecraft\" & Replace(borrarMod.ruta, "/", "\") & borrarMod.nombre)
                            End If
                        ' Folders use the same ruta and nombre rule as files and are passed to
                        ' AppHelpers.DeleteDirectoryToRecycleBin.
                        Case "carpeta"
                            If EstaDentroDe(FolderInstancia & "\.minecraft\", FolderInstancia & "\.minecraft\" & Replace(borrarMod.ruta, "/", "\") & borrarMod.nombre) AndAlso My.Computer.FileSystem.DirectoryExists(FolderInstancia & "\.minecraft\" & Replace(borrarMod.ruta, "/", "\") & borrarMod.nombre) Then
                                AppHelpers.InvokeOnControl(LabelEstado, Sub() LabelEstado.Text = "Borrando..." + borrarMod.nombre)
                                AppHelpers.DeleteDirectoryToRecycleBin(FolderInstancia & "\.minecraft\" & Replace(borrarMod.ruta, "/", "\") & borrarMod.nombre)

                            End If

                    End Select
                Next
                ' "archivo" copies descargas\nombre to .minecraft\ruta\nombre, overwriting any
                ' existing file. "zip" extracts into .minecraft\ruta, so only that folder is
                ' checked with EstaDentroDe. Files not present in descargas are skipped.
                For Each descargaMod As Descargar In UpdatersJson.descargar
                    Select Case descargaMod.tipo
                        Case "archivo"
                            If EstaDentroDe(FolderInstancia & "\descargas\", FolderInstancia & "\descargas\" & descargaMod.nombre) AndAlso EstaDentroDe(FolderInstancia & "\.minecraft\", FolderInstancia & "\.minecraft\" & Replace(descargaMod.ruta, "/", "\") & descargaMod.nombre) AndAlso My.Computer.FileSystem.FileExists(FolderInstancia & "\descargas\" & descargaMod.nombre) Then
                                AppHelpers.InvokeOnControl(LabelEstado, Sub() LabelEstado.Text = "Copiando.. " + descargaMod.nombre)
                                My.Computer.FileSystem.CopyFile(FolderInstancia & "\descargas\" & descargaMod.nombre, FolderInstancia & "\.minecraft\" & Replace(descargaMod.ruta, "/", "\") & descargaMod.nombre, True)
                            End If
                        Case "zip"
                            If EstaDentroDe(FolderInstancia & "\descargas\", FolderInstancia & "\descargas\" & descargaMod.nombre) AndAlso EstaDentroDe(FolderInstancia & "\.minecraft\", FolderInstancia & "\.minecraft\" & Replace(descargaMod.ruta, "/", "\")) AndAlso My.Computer.FileSystem.FileExists(FolderInstancia & "\descargas\" & descargaMod.nombre) Then
                                AppHelpers.InvokeOnControl(LabelEstado, Sub() LabelEstado.Text = "Extrayendo.. " + descargaMod.nombre)
                                AppHelpers.ExtractZipArchive(FolderInstancia & "\descargas\" & descargaMod.nombre, FolderInstancia & "\.minecraft\" & Replace(descargaMod.ruta, "/", "\"))
                            End If
                    End Select
                Next
                ' The version-level archive is extracted into the .minecraft root after all
                ' descargar items.
                If DescargarModificado = Nothing Then
                Else
                    If My.Computer.FileSystem.FileExists(DescargarModificado) Then
                        AppHelpers.ExtractZipArchive(DescargarModificado, FolderInstancia & "\.minecraft\")
                    End If
                End If

                ' Waits three seconds, then removes descargas. Failures here are ignored, so a
                ' leftover folder does not turn the update into an error.
                Threading.Thread.Sleep(3000)
                Try
                    AppHelpers.DeleteDirectoryToRecycleBin(FolderInstancia & "\descargas\")
                Catch
                End Try
            End If
        Catch ex As Exception
            ' Any exception, including JSON parsing or file I/O, becomes TextoError, which the
            ' completion handler shows prefixed with "Error 12: ".
            TextoError = "Error al obtener archivos: " + ex.Message
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' In round 1, a non-empty list sets round 2, restarts the downloader and returns; its
    ''' completion runs BackgroundWorker2 again. In round 2, a non-empty list is fatal. An empty
    ''' list in either round reaches the success panel. For example, one mismatched hash with a
    ''' link2 gives a list of 1, so round 2 downloads it, and a matching hash then installs and
    ''' starts the countdown.
    ''' </summary>
    Private Sub BackgroundWorker2_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted

        If TextoError = Nothing Then
            Select Case IntentoDescarga
                Case 1
                    If ListaModsDescargar.Count = 0 Then

                    Else
                        IntentoDescarga = 2
                        With Downloader
                            .Files.Clear()
                            .LocalDirectory = FolderInstancia & "\descargas\"
                            For Each archivos As String In ListaModsDescargar
                                .Files.Add(New FileDownloaderPRO.DownloadFile(archivos))
                            Next
                            .Start()
                        End With
                        Exit Sub
                    End If
                Case 2
                    If ListaModsDescargar.Count = 0 Then

                    Else
                        AppHelpers.ShowMessageBox("Hay archivos principales que no descargaron", "Error al Descargar Instalador", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Me.Close()
                        Exit Sub
                    End If
            End Select
        Else
            AppHelpers.ShowMessageBox("Error 12: " + TextoError, "Error general", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If
        AppHelpers.InvokeOnControl(PanelControl1, Sub() PanelControl1.Visible = False)
        AppHelpers.InvokeOnControl(PanelControl2, Sub() PanelControl2.Visible = False)
        AppHelpers.InvokeOnControl(PanelCheck, Sub() PanelCheck.Visible = True)

        segundo = 4
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Starting from 4, ticks show "3..", "2..", "1.." and "0..", and the fourth tick stops the
    ''' timer and closes the form.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        segundo -= 1
        AppHelpers.InvokeOnControl(Label5, Sub() Label5.Text = "Esta ventana se cerrara en " + CStr(segundo) + "..")
        If segundo = 0 Then
            Timer1.Stop()
            Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' Normalizes both paths with GetFullPath, trims trailing separators and appends exactly one,
    ''' then does a case-insensitive prefix test. For example, base C:\i\descargas and path
    ''' C:\i\descargas\..\x.jar resolve to C:\i\x.jar\, which fails. The appended separator stops
    ''' C:\i\descargas2\ from matching, and a path equal to the base returns True. Invalid path
    ''' characters make GetFullPath throw, which the calling DoWork catches.
    ''' </summary>
    Private Shared Function EstaDentroDe(carpetaBase As String, ruta As String) As Boolean
        Dim baseCompleta As String = Path.GetFullPath(carpetaBase).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim rutaCompleta As String = Path.GetFullPath(ruta).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
        Return rutaCompleta.StartsWith(baseCompleta, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Stops the downloader and requests cancellation of busy workers, ignoring any error so
    ''' closing always proceeds.
    ''' </summary>
    Private Sub FormUpdaterModpack_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            Downloader.Stop()
            If BackgroundWorker1.IsBusy Then
                BackgroundWorker1.CancelAsync()
            End If
            If BackgroundWorker2.IsBusy Then
                BackgroundWorker2.CancelAsync()
            End If
        Catch

        End Try
    End Sub
End Class
