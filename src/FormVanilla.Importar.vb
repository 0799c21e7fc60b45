' Lets the user choose an existing folder, by browsing, dropping it or taking the roaming
' .minecraft default, and copies it into a free numbered instance slot on the BgCopiarCarpeta
' worker. The click handler checks the inputs and starts the worker. DoWork finds the slot, copies
' the folder and writes the name/icon and creation JSON files, then reports its outcome only
' through MsgErrorBotonCrear and the shared MinecraftVersionLoader.Progress. The completion
' handler reads both to show an error or to fill the main window's card for that slot. Closing the
' form, including through either cancel button, stops the downloader and every busy worker.
Imports System.IO
Imports Newtonsoft.Json.Linq
Imports System.ComponentModel
Imports DevExpress.XtraDialogs
Imports System.Net
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports ValmeLio.Downloads.Classes

Partial Public Class FormVanilla
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub C_BotonRuta_Click(sender As Object, e As EventArgs) Handles C_BotonRuta.Click
        Try
            If XtraFolderBrowserDialog1.ShowDialog() = DialogResult.OK Then

                Dim rutaSeleccionada = XtraFolderBrowserDialog1.SelectedPath

                Dim Extension As String = System.IO.Path.GetExtension(rutaSeleccionada).ToLower

                If System.IO.Directory.Exists(rutaSeleccionada) Then
                    ' A folder can exist and still be rejected: a name with a dot, such as
                    ' "pack.old", gives the extension ".old", so the box is cleared and the
                    ' message is shown.
                    If Extension = "" Then
                        AppHelpers.InvokeOnControl(C_TextEditRuta, Sub() C_TextEditRuta.Text = rutaSeleccionada)
                    Else
                        AppHelpers.InvokeOnControl(C_TextEditRuta, Sub() C_TextEditRuta.Text = Nothing)
                        AppHelpers.ShowMessageBox("Este directorio no existe o es incorrecto", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                Else
                    AppHelpers.InvokeOnControl(C_TextEditRuta, Sub() C_TextEditRuta.Text = Nothing)
                    AppHelpers.ShowMessageBox("Este directorio no existe o es incorrecto", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            AppHelpers.ShowMessageBox(ex.Message, "Error inesperado", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Dropped paths are handled in order. Each valid folder overwrites the box, so the last one
    ''' wins. The first invalid entry clears the box and stops the loop, so dropping a valid folder
    ''' followed by a file leaves the box empty.
    ''' </summary>
    Private Sub C_PictureEdit2_DragDrop(sender As Object, e As DragEventArgs) Handles C_PictureEdit2.DragDrop
        Try
            ' A drop without file-drop data gives Nothing here, so reading Length throws and the
            ' catch below shows the full exception text.
            Dim archivosSoltados As String() = CType(e.Data.GetData(DataFormats.FileDrop), String())

            For i As Integer = 0 To archivosSoltados.Length - 1
                Dim rutaSoltada = archivosSoltados(i)

                If System.IO.Directory.Exists(rutaSoltada) Then

                    Dim extensionSoltada As String = System.IO.Path.GetExtension(rutaSoltada).ToLower

                    If extensionSoltada = "" Then
                        AppHelpers.InvokeOnControl(C_TextEditRuta, Sub() C_TextEditRuta.Text = rutaSoltada)
                        AppHelpers.InvokeOnControl(C_PictureEdit2, Sub() C_PictureEdit2.Image = ImageResources.bg)
                    Else
                        AppHelpers.InvokeOnControl(C_TextEditRuta, Sub() C_TextEditRuta.Text = Nothing)
                        AppHelpers.ShowMessageBox("El directorio no es válido", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                Else
                    AppHelpers.InvokeOnControl(C_TextEditRuta, Sub() C_TextEditRuta.Text = Nothing)
                    AppHelpers.ShowMessageBox("El directorio no es válido", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            Next

        Catch ex As Exception
            AppHelpers.ShowMessageBox(ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Every drag is accepted as a copy, whatever its data, so filtering happens only in DragDrop.
    ''' </summary>
    Private Sub C_PictureEdit2_DragEnter(sender As Object, e As DragEventArgs) Handles C_PictureEdit2.DragEnter
        Try
            e.Effect = DragDropEffects.Copy
        Catch : End Try
    End Sub

    ''' <summary>
    ''' The button is disabled first, and each early exit below turns it back on, so only a passing
    ''' run leaves it locked while the worker starts.
    ''' </summary>
    Private Sub C_CrearNueva_Click(sender As Object, e As EventArgs) Handles C_CrearNueva.Click
        AppHelpers.InvokeOnControl(C_CrearNueva, Sub() C_CrearNueva.Enabled = False)

        ' The literal placeholder "Escribe el nombre" counts as no name, the same as an empty
        ' path.
        If C_TextEditNombre.Text = "Escribe el nombre" OrElse C_TextEditRuta.Text = Nothing Then
            AppHelpers.ShowMessageBox("No hay ninguna instancia seleccionada !", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
            AppHelpers.InvokeOnControl(C_CrearNueva, Sub() C_CrearNueva.Enabled = True)
            Exit Sub
        End If

        If C_TextEditRuta.Text = Nothing Then
            AppHelpers.ShowMessageBox("Selecciona una carpeta de instancia válida", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
            AppHelpers.InvokeOnControl(C_CrearNueva, Sub() C_CrearNueva.Enabled = True)
            Exit Sub
        End If

        ' The path is checked again here because the TabNavigationPage2 prefill sets it without
        ' checking that the folder exists.
        If My.Computer.FileSystem.DirectoryExists(C_TextEditRuta.Text) = False Then
            AppHelpers.ShowMessageBox("Esta carpeta de instancia no es válida", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
            AppHelpers.InvokeOnControl(C_CrearNueva, Sub() C_CrearNueva.Enabled = True)
            Exit Sub
        End If

        ' These controls are not re-enabled later: the completion handler closes the form both
        ' after success and after showing a stored error.
        AppHelpers.InvokeOnControl(C_GifColores, Sub() C_GifColores.Visible = True)
        AppHelpers.InvokeOnControl(C_Panel1, Sub() C_Panel1.Visible = True)
        AppHelpers.InvokeOnControl(C_BotonIcono, Sub() C_BotonIcono.Enabled = False)
        AppHelpers.InvokeOnControl(C_TextEditNombre, Sub() C_TextEditNombre.Enabled = False)
        AppHelpers.InvokeOnControl(C_CrearNueva, Sub() C_CrearNueva.Enabled = False)
        AppHelpers.InvokeOnControl(C_OkCancelar, Sub() C_OkCancelar.Enabled = False)

        If BgCopiarCarpeta.IsBusy Then
            BgCopiarCarpeta.CancelAsync()
        End If
        BgCopiarCarpeta.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Runs on a worker thread. Its only result is MsgErrorBotonCrear, where Nothing means success,
    ''' so it is cleared first to keep an earlier run's error from showing again.
    ''' </summary>
    Private Sub BgCopiarCarpeta_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BgCopiarCarpeta.DoWork
        MsgErrorBotonCrear = Nothing
        ' The paths are built from the free slot, so the slot is looked up first: the instance
        ' folder the main window launches and its data folder with the name and icon.
        Dim BuscarEspacioVacío = AppHelpers.FindFreeFolderIndex()
        ' Both paths end with the slot number, so slot 3 gives two folders ending in "3" under the
        ' application location. RutaCarpetaInstancia keeps the instance path for the cleanup in
        ' the catch.
        Dim RutaInstancia As String = Form1.UbicacionActualApp & StringResolver.GetString(1216401877) & BuscarEspacioVacío
        Dim RutaCarpetaInstancia As String = RutaInstancia
        Dim BuscaIconoEstado As String = Form1.UbicacionActualApp & StringResolver.GetString(1216400024) & BuscarEspacioVacío

        ' hh is the 12-hour field, so a creation at 14:05 is stored as 02:05, the same as one at
        ' 02:05.
        Dim FechaDeLaInstancia As String = Format(Now(), "dd/MM/yyyy") & " " & Format(Now(), "hh:mm").Replace("a.m.", "").Replace("p.m.", "")
        Try
            ' A slot of 0 means no free slot. No files are touched, and the completion handler
            ' shows the stored message and closes the form.
            If BuscarEspacioVacío = 0 Then
                MsgErrorBotonCrear = "Maximo de instancias alcanzadas"
                AppHelpers.InvokeOnControl(C_CrearNueva, Sub() C_CrearNueva.Enabled = True)
                Exit Sub
            Else
                ' The slot number becomes the shared Progress. The completion handler reads it to
                ' find the main window's controls b_p and l_p with that number.
                MinecraftVersionLoader.Progress = BuscarEspacioVacío
                Form1.NumeroBotonSeleccionado = BuscarEspacioVacío
                ' Any leftover folder in this slot is sent to the recycle bin first. CopyDirectory
                ' without the overwrite flag throws when a destination file already exists.
                AppHelpers.DeleteDirectoryToRecycleBin(RutaInstancia)
                BgCopiarCarpeta.ReportProgress(50)
                ' Copies the whole tree. A failure partway through lands in the catch, which
                ' removes both slot folders.
                My.Computer.FileSystem.CopyDirectory(C_TextEditRuta.Text, RutaInstancia)
                BgCopiarCarpeta.ReportProgress(55)

                ' The completion handler looks the name up in the icon library.
                If Form1.nombreicono = Nothing Then
                    Form1.nombreicono = "Grass"
                End If

                ' Any old info file is removed before the folder is created; CreateDirectory does
                ' nothing when the folder already exists.
                If My.Computer.FileSystem.FileExists(BuscaIconoEstado + StringResolver.GetString(1216399603)) Then
                    File.Delete(BuscaIconoEstado + StringResolver.GetString(1216399603))
                End If

                Directory.CreateDirectory(BuscaIconoEstado)
                Dim InfoIcono As New ViewModelFactory.ClassInfoInsta With {.Nombre = C_TextEditNombre.Text, .Icono = Form1.nombreicono}
                AppHelpers.WriteTextFile(BuscaIconoEstado & StringResolver.GetString(1216399603), Newtonsoft.Json.JsonConvert.SerializeObject(InfoIcono))

                ' The instance folder gets its own file with the formatted creation time, a
                ' resolved "played" text and developer set to False.
                Dim InfoInstancia As New ViewModelFactory.DatosInstancia With {.creado = FechaDeLaInstancia, .jugado = StringResolver.GetString(1216399336), .developer = False}
                AppHelpers.WriteTextFile(RutaInstancia & StringResolver.GetString(1216413031), Newtonsoft.Json.JsonConvert.SerializeObject(InfoInstancia))

                Dim Logs As New Dictionary(Of String, String) From {
                {"Group", "NewCustomInstance"}
                    }
                ' The analytics call sits inside the Try, so an exception from it also deletes the
                ' folders just created and reports failure.
                AnalyticsReporter.SendEvent("generate_lead", Logs)
            End If
        Catch ex As Exception
            ' Both slot folders go to the recycle bin and the message keeps a trailing line break.
            ' Exit Sub skips the final progress report of 100.
            AppHelpers.DeleteDirectoryToRecycleBin(BuscaIconoEstado)
            AppHelpers.DeleteDirectoryToRecycleBin(RutaCarpetaInstancia)
            MsgErrorBotonCrear = ex.Message & vbCrLf
            Exit Sub
        End Try
        BgCopiarCarpeta.ReportProgress(100)

    End Sub

    ''' <summary>
    ''' Controls are found by name plus slot number: slot 3 gives "b_p3" and "l_p3". On the
    ''' no-free-slot path Progress was not set by this run, so these lookups use an earlier value,
    ''' but the error check below exits before they are used.
    ''' </summary>
    Private Sub BgCopiarCarpeta_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BgCopiarCarpeta.RunWorkerCompleted
        Try
            Dim ObtenerIconoforms As PictureEdit = CType(Form1.XtraScrollableControl1.Controls("b_p" & MinecraftVersionLoader.Progress), PictureEdit)
            Dim ObtenerNombreInstanciaForm As LabelControl = CType(Form1.XtraScrollableControl1.Controls("l_p" & MinecraftVersionLoader.Progress), LabelControl)

            ' Any stored message, including the maximum-instances one, ends here without changing
            ' the card.
            If Not MsgErrorBotonCrear = Nothing Then
                AppHelpers.ShowMessageBox("Error inesperado" & vbCrLf & MsgErrorBotonCrear, "Crear nueva instancia", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            ' The icon comes from the icon library; with no file of that name (or no library) the
            ' card shows the main window's default image.
            Dim nuevarutaimp As String = Nothing
            Try
                ' When several files share the icon name, such as Grass.png and Grass.ico,
                ' whichever one GetFiles lists first is used.
                nuevarutaimp = System.IO.Directory.GetFiles(Form1.UbicacionActualApp & "\images\icon", Form1.nombreicono & ".*")(0)
            Catch
            End Try

            AppHelpers.InvokeOnControl(ObtenerIconoforms, Sub() ObtenerIconoforms.Image = If(nuevarutaimp Is Nothing, My.Resources.Imagenn0, AppHelpers.LoadImageFile(nuevarutaimp)))
            ' The Tag holds the icon file path, or Nothing when the default image is shown.
            AppHelpers.InvokeOnControl(ObtenerIconoforms, Sub() ObtenerIconoforms.Tag = nuevarutaimp)
            AppHelpers.InvokeOnControl(ObtenerIconoforms, Sub() ObtenerIconoforms.Visible = True)
            AppHelpers.InvokeOnControl(ObtenerIconoforms, Sub() ObtenerIconoforms.Select())
            AppHelpers.InvokeOnControl(ObtenerNombreInstanciaForm, Sub() ObtenerNombreInstanciaForm.Text = C_TextEditNombre.Text)
            AppHelpers.InvokeOnControl(ObtenerNombreInstanciaForm, Sub() ObtenerNombreInstanciaForm.Visible = True)

            ' The form is hidden before the optional success box so the box stands alone, then
            ' closed. The box appears only when the main window's eighth behaviour entry holds
            ' that exact string.
            Me.Hide()
            If Form1.Comportamiento(7) = "MostrarMensajesDeStatusOK" Then
                AppHelpers.ShowMessageBox("Instancia creada !!!", "Atención", MessageBoxButtons.OK, MessageBoxIcon.None)
            End If
            Me.Close()
        Catch ex As Exception
            AppHelpers.ShowMessageBox(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub TabPane1_SelectedPageIndexChanged(sender As Object, e As EventArgs) Handles TabPane1.SelectedPageIndexChanged
        ' Tab pages are matched by control name. "TabNavigationPage2" prefills the default .minecraft folder
        ' under the roaming path.
        Select Case CType(TabPane1.SelectedPage, Control).Name
            ' The first page leaves the path as it is.
            Case "TabNavigationPage1"
            Case "TabNavigationPage2"
                AppHelpers.InvokeOnControl(C_TextEditRuta, Sub() C_TextEditRuta.Text = Form1.RutaRoaming & "\.minecraft")
        End Select
    End Sub

    ''' <summary>
    ''' Both cancel buttons go through the closing handler, which stops the work and then closes the
    ''' form.
    ''' </summary>
    Private Sub OkCancelar_Click(sender As Object, e As EventArgs) Handles OkCancelar.Click
        FormVanilla_FormClosing(Nothing, Nothing)
    End Sub

    Private Sub C_OkCancelar_Click(sender As Object, e As EventArgs) Handles C_OkCancelar.Click
        FormVanilla_FormClosing(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Called both by a real close and directly by the cancel buttons with Nothing arguments, which
    ''' it never reads. Only workers that are busy get a cancel request. The empty catch swallows
    ''' any exception, so a failure partway skips the remaining steps without a message.
    ''' </summary>
    Private Sub FormVanilla_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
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
            If BgCopiarCarpeta.IsBusy Then
                BgCopiarCarpeta.CancelAsync()
            End If
            AppHelpers.UpdatePresence("powershell")
            Me.Close()
        Catch : End Try
    End Sub

    ''' <summary>
    ''' The figures come from Downloader, not from e. CInt rounds the current file's percentage to a
    ''' whole number for the bar, and the sizes and speed are formatted with two decimals.
    ''' </summary>
    Private Sub Downloader_DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs)
        AppHelpers.InvokeOnControl(ProgressBarControl1, Sub() ProgressBarControl1.EditValue = CInt(Downloader.CurrentFilePercentage(0)))
        AppHelpers.InvokeOnControl(LabelVel, Sub() LabelVel.Text = String.Format("Descargando {0} / {1} ({2}%)", FileDownloaderPRO.FormatSizeBinary(Downloader.CurrentFileProgress, 2), FileDownloaderPRO.FormatSizeBinary(Downloader.CurrentFileSize, 2), Downloader.CurrentFilePercentage(0)) & vbCrLf & String.Format("{0}/seg", FileDownloaderPRO.FormatSizeBinary(Downloader.DownloadSpeed, 2)))
    End Sub
End Class
