' Installs a modpack from a remote JSON list into a new numbered instance and adds its tile to the
' main window. On load, one worker picks a free instance number, builds the two instance paths and
' fills the version list. Choosing a version copies that entry's file name, hash and links into
' shared fields. The install button runs a folder check, and then the downloader fetches the
' archive. When it completes, another worker checks the hash, unzips the archive and writes the
' instance's JSON files. Each worker reports failure through TextoError, which its completion
' handler shows before closing the form, and a hash mismatch triggers one repeat download.
Imports ValmeLio.Downloads.Classes
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.IO
Public Class FormProjectInstall
    ' The pack JSON to install (the launcher's modpack list address), and whether the last install finished.
    Public Shared NombreInstallJson As String = Form1.JsonModpackList
    Public Shared ModpackInstallOk As Boolean
    ''' <summary>
    ''' The one error slot shared by all workers. A DoWork handler sets it and the matching
    ''' RunWorkerCompleted handler reads it, so it must be cleared before each new step, as the
    ''' load, install and download-complete paths do.
    ''' </summary>
    Dim TextoError As String = Nothing
    ''' <summary>
    ''' Set by BackgroundLoad1 from FindFreeFolderIndex. It stays 0 if loading failed before that
    ''' point, and the install button refuses to start in that case.
    ''' </summary>
    Private NumeroInstancia As Integer
    ''' <summary>
    ''' URLs handed to the downloader. After a download completes, the list is cleared and only
    ''' refilled when the archive's hash does not match, so a non-empty list in
    ''' BackgroundFinal_RunWorkerCompleted means "download again".
    ''' </summary>
    Private ProjectList As New List(Of String)
    ''' <summary>
    ''' The download attempt counter. It is reset to 1 each time an install starts and set to 2 when
    ''' a hash mismatch forces a second download, which caps retries at one.
    ''' </summary>
    Private ProjectIntento As Integer = 1
    Private NombreModpack As String
    ''' <summary>
    ''' The archive's file name for the selected version, joined to InstanciaSelec to find the
    ''' downloaded file.
    ''' </summary>
    Public Shared NombreFile As String
    ''' <summary>
    ''' The expected hash of the selected version's archive, compared as a string with
    ''' AppHelpers.ComputeDefaultFileHash.
    ''' </summary>
    Public Shared Sha1 As String
    ''' <summary>
    ''' The raw modpack JSON, kept so that BackgroundLoad2 can parse it again on each version change
    ''' without downloading it again.
    ''' </summary>
    Public Shared JsonLeido As String
    Private InstanciaSelecSystem As String
    Private InstanciaSelec As String
    ''' <summary>
    ''' The icon picked in FormIconUniversal (Form1.nombreicono), taken when the install writes its
    ''' settings.
    ''' </summary>
    Private NombreIcono2 As String = Form1.nombreicono

    ''' <summary>
    ''' The downloader's events drive the progress labels and buttons, and its Completed event
    ''' starts the post-download work in BackgroundFinal.
    ''' </summary>
    Private WithEvents Downloader As New FileDownloaderPRO(True)
    Private Sub BtnPause_Click(sender As Object, e As EventArgs) Handles btnPause.Click
        Downloader.Pause()
    End Sub

    Private Sub BtnResume_Click(sender As Object, e As EventArgs) Handles btnResume.Click
        Downloader.Resume()
    End Sub

    Private Sub BtnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        Downloader.Stop()
        ' Closing also runs FormClosing, which calls Stop again inside a Try, so a second stop
        ' there cannot raise.
        Me.Close()
    End Sub

    Private Sub Downloader_StateChanged(sender As Object, e As EventArgs) Handles Downloader.StateChanged
        ' Download events can arrive off the UI thread, so each control update goes through
        ' InvokeOnControl.
        AppHelpers.InvokeOnControl(Me.btnStop, Sub() Me.btnStop.Enabled = Me.Downloader.CanStop)
        AppHelpers.InvokeOnControl(Me.btnPause, Sub() Me.btnPause.Enabled = Me.Downloader.CanPause)
        AppHelpers.InvokeOnControl(Me.btnResume, Sub() Me.btnResume.Enabled = Me.Downloader.CanResume)
    End Sub

    Private Sub Downloader_CalculationFileSizesStarted(sender As Object, e As EventArgs) Handles Downloader.CalculationFileSizesStarted
        AppHelpers.InvokeOnControl(Me.LabelTamaño, Sub() Me.LabelTamaño.Text = "Calculating File Size..")
    End Sub

    Private Sub Downloader_CalculationFileSize(sender As Object, fileNumber As Integer) Handles Downloader.CalculatingFileSize
        AppHelpers.InvokeOnControl(Me.LabelTamaño, Sub() Me.LabelTamaño.Text = $"Calculating File Size: {fileNumber} of {Me.Downloader.Files.Count}")
    End Sub

    Private Sub Downloader_ProgressChanged(sender As Object, e As EventArgs) Handles Downloader.ProgressChanged
        ' Any error while formatting sizes or updating the controls is skipped, so a progress
        ' event never raises an error into the downloader.
        On Error Resume Next
        AppHelpers.InvokeOnControl(Me.ProgressBarControl1, Sub() Me.ProgressBarControl1.EditValue =
    CInt(Me.Downloader.CurrentFilePercentage))
        AppHelpers.InvokeOnControl(Me.LabelVel, Sub() Me.LabelVel.Text =
    String.Format("Progress:  {0} / {1} ( {2} % )",
                FileDownloaderPRO.FormatSizeBinary(Me.Downloader.CurrentFileProgress, 2),
                FileDownloaderPRO.FormatSizeBinary(Me.Downloader.CurrentFileSize, 2),
                Me.Downloader.CurrentFilePercentage) & vbCrLf &
    String.Format("Speed:     {0}/s",
                FileDownloaderPRO.FormatSizeBinary(Me.Downloader.DownloadSpeed, 2)))
    End Sub

    Private Sub Downloader_FileDownloadAttempting(sender As Object, e As EventArgs) Handles Downloader.FileDownloadAttempting
        AppHelpers.InvokeOnControl(Me.LabelEstado, Sub() Me.LabelEstado.Text = $"Downloading file : {Me.Downloader.CurrentFile.FileName}")
    End Sub
    Private Sub Downloader_FileDownloadStarted(sender As Object, e As EventArgs) Handles Downloader.FileDownloadStarted
        AppHelpers.InvokeOnControl(Me.LabelEstado, Sub() Me.LabelEstado.Text = String.Format("Downloading file : " & Me.Downloader.CurrentFile.FileName & ""))
        AppHelpers.InvokeOnControl(Me.LabelTamaño, Sub() Me.LabelTamaño.Text = $"Downloading {FileDownloaderPRO.FormatSizeBinary(Me.Downloader.CurrentFileSize, 2)}")
    End Sub

    Private Sub Downloader_Completed(sender As Object, e As EventArgs) Handles Downloader.Completed
        AppHelpers.InvokeOnControl(Me.LabelEstado, Sub() Me.LabelEstado.Text = $"Download Complete: {Me.Downloader.Files.Count.ToString} Files downloaded.")
        AppHelpers.InvokeOnControl(Me.LabelTamaño, Sub() Me.LabelTamaño.Text = Nothing)
        AppHelpers.InvokeOnControl(Me.LabelVel, Sub() Me.LabelVel.Text = "Done")
        ' The error slot and the URL list are cleared before BackgroundFinal runs, so anything
        ' found in either afterwards comes from the hash check or the extraction alone.
        TextoError = Nothing
        ProjectList.Clear()
        If (BackgroundFinal.IsBusy) Then If BackgroundFinal.IsBusy Then BackgroundFinal.CancelAsync()
        BackgroundFinal.RunWorkerAsync()
    End Sub

    Private Sub Downloader_CancelRequested(sender As Object, e As EventArgs) Handles Downloader.CancelRequested
        AppHelpers.InvokeOnControl(Me.LabelEstado, Sub() Me.LabelEstado.Text = "Cancel Requested.")
    End Sub

    Private Sub Downloader_DeletingFilesAfterCancel(sender As Object, e As EventArgs) Handles Downloader.DeletingFilesAfterCancel
        AppHelpers.InvokeOnControl(Me.LabelEstado, Sub() Me.LabelEstado.Text = "Deleting the files...")
    End Sub

    Private Sub Downloader_Canceled(sender As Object, e As EventArgs) Handles Downloader.Canceled
        AppHelpers.InvokeOnControl(Me.LabelEstado, Sub() Me.LabelEstado.Text = "Aborted By Stop Button.")
        AppHelpers.InvokeOnControl(Me.ProgressBarControl1, Sub() Me.ProgressBarControl1.EditValue = 0)
        AppHelpers.InvokeOnControl(Me.LabelVel, Sub() Me.LabelVel.Text = "Done")
        AppHelpers.InvokeOnControl(Me.LabelTamaño, Sub() Me.LabelTamaño.Text = Nothing)
    End Sub


    Private Sub BackgroundFinal_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundFinal.DoWork
        ' The full path of the downloaded archive inside the instance folder.
        Dim Folder As String = InstanciaSelec & "\" & NombreFile
        ' Minutes, a space and the 12-hour hour with no leading zero. At 14:05 this gives "05 2",
        ' and the Replace calls only affect the hour part.
        Dim NombreVersiones As String = Format(Now(), "mm") & " " & Format(Now(), "%h").Replace(" ", Nothing).Replace(":", Nothing)
        AppHelpers.InvokeOnControl(Me.LabelEstado, Sub() Me.LabelEstado.Text = "Hashing....")
        ' The path check keeps NombreFile, which comes from the remote JSON, from pointing outside
        ' the instance folder before it is hashed, unzipped and deleted.
        If IsInsideFolder(InstanciaSelec, Folder) AndAlso My.Computer.FileSystem.FileExists(Folder) Then
            Dim IsHashing = (AppHelpers.ComputeDefaultFileHash(Folder)).Equals(Sha1)
            ' On a mismatch the worker stops without setting TextoError. The queued URL tells the
            ' completion handler to retry or give up.
            If (IsHashing = False) Then
                ProjectList.Add(AppHelpers.ProductName)
                Exit Sub
            End If
        Else
            TextoError = "Error, file does not exist for Hasing."
            Exit Sub
        End If
        Try
            AppHelpers.InvokeOnControl(Me.LabelEstado, Sub() Me.LabelEstado.Text = "Unzipping......")
            ' The archive is extracted into the instance folder and then removed. A failed delete
            ' is ignored so the install still goes on.
            AppHelpers.ExtractZipArchive(Folder, InstanciaSelec & "\")
            Try
                System.IO.File.Delete(Folder)
            Catch
            End Try
        Catch ex As Exception
            TextoError = ex.Message & vbCrLf & "Error, file could not be unzip."
            Exit Sub
        End Try

        Try
            AppHelpers.InvokeOnControl(Me.LabelEstado, Sub() Me.LabelEstado.Text = "Make Json....")

            ' With no icon chosen, the instance uses the default TntIcon.
            NombreIcono2 = Form1.nombreicono
            If NombreIcono2 = Nothing Then NombreIcono2 = "TntIcon"

            ' The display name comes from the text box and the icon from the value resolved just
            ' above, so a blank choice is written as TntIcon.
            Dim jsonObject3 = New ViewModelFactory.ClassInfoInsta With {.Nombre = TextBox1.Text, .Icono = NombreIcono2}

            ' The data folder's info file holds the display name and icon. Versiones.json goes with the game files.
            System.IO.Directory.CreateDirectory(InstanciaSelecSystem)
            AppHelpers.WriteTextFile(InstanciaSelecSystem & StringResolver.GetString(1216399603), JsonConvert.SerializeObject(jsonObject3))

            ' Marks the instance folder as an installed modpack that is not an update, stamped
            ' with the time value built above.
            Dim jsonObject2 = New JObject From {{"Version", NombreVersiones}, {"InstalledModpacks", "True"}, {"isUpdate", False}}
            AppHelpers.WriteTextFile(InstanciaSelec & "\Versiones.json", jsonObject2.ToString)

            ' The analytics event carries the modpack name as its key.
            Dim values As New Dictionary(Of String, String) From {{NombreModpack, "ModpackUpdate"}}
            Call AnalyticsReporter.SendEvent("Instalando Modpack", values)
        Catch ex As Exception
            TextoError = ex.Message & vbCrLf & "Error, problem generating json file."
            ' If writing either file fails, both instance folders are sent to the recycle bin so
            ' no half-made instance is left.
            Call AppHelpers.DeleteDirectoryToRecycleBin(InstanciaSelecSystem)
            Call AppHelpers.DeleteDirectoryToRecycleBin(InstanciaSelec)
        End Try

    End Sub
    ''' <summary>
    ''' Compares full paths, with a separator added to the base. Base C:\A and file C:\A\..\B\x.zip
    ''' resolve to C:\A\ and C:\B\x.zip, so the result is False. The added separator also stops
    ''' C:\AB\x from passing for base C:\A. Any path error returns False.
    ''' </summary>
    Private Shared Function IsInsideFolder(baseFolder As String, filePath As String) As Boolean
        Try
            Dim Base As String = Path.GetFullPath(baseFolder).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
            Return Path.GetFullPath(filePath).StartsWith(Base, StringComparison.OrdinalIgnoreCase)
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Decides the outcome after the post-download work: a repeat download, an error, or a finished
    ''' install that updates the main window tile.
    ''' </summary>
    Private Sub BackgroundFinal_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundFinal.RunWorkerCompleted
        Try
            ' An exception outside the worker's own Try blocks is reported like their errors.
            If e.Error IsNot Nothing Then TextoError = e.Error.Message
            ' Controls on the main panel are found by name plus instance number. Instance 3 uses
            ' "b_p3" and "l_p3".
            Dim NumeroControlIcon As DevExpress.XtraEditors.PictureEdit = CType(Form1.XtraScrollableControl1.Controls.Item("b_p" & NumeroInstancia), DevExpress.XtraEditors.PictureEdit)
            Dim NumeroLabel As DevExpress.XtraEditors.LabelControl = CType(Form1.XtraScrollableControl1.Controls.Item("l_p" & NumeroInstancia), DevExpress.XtraEditors.LabelControl)
            ' The hash-retry ladder. On attempt 1 with a mismatch, the one URL is downloaded again
            ' and this handler runs once more after it. On attempt 2, a mismatch again ends with a
            ' message. An empty list on either attempt falls through to the error check.
            Select Case ProjectIntento
                Case 1
                    If ProjectList.Count <> 0 Then
                        ProjectIntento = 2
                        With Downloader
                            .Files.Clear()
                            .LocalDirectory = InstanciaSelec
                            For Each Line As String In ProjectList
                                .Files.Add(New FileDownloaderPRO.DownloadFile(Line))
                            Next
                            .Start()
                        End With
                        ' Returns without touching the tile or the error slot, because the next
                        ' Completed event runs BackgroundFinal again.
                        Exit Sub
                    End If
                Case 2
                    If ProjectList.Count <> 0 Then
                        AppHelpers.ShowMessageBox("Error, could not download a file", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                        Exit Sub
                    End If
                Case Else
            End Select

            If TextoError <> Nothing Then
                AppHelpers.InvokeOnControl(Me.GifColores, Sub() Me.GifColores.Visible = False)

                AppHelpers.ShowMessageBox(TextoError, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' Looks for any file in the icon library whose name is the chosen icon name with any
            ' extension. A missing library folder gives an empty array rather than an error.
            Dim files2 = If(Directory.Exists(Form1.UbicacionActualApp & "\images\icon"), Directory.GetFiles(Form1.UbicacionActualApp & "\images\icon", NombreIcono2 & ".*"), New String() {})


            ' With no matching file in the icon library, the tile shows the default TntIcon.
            Dim IconoNuevo As String = If(files2.Length > 0, files2(0), Nothing)
            AppHelpers.InvokeOnControl(NumeroControlIcon, Sub() NumeroControlIcon.Image = If(IconoNuevo = Nothing, ImageResources.TntIcon, AppHelpers.LoadImageFile(IconoNuevo)))
            ' The tile's Tag keeps the icon path, or Nothing when the default image is shown.
            AppHelpers.InvokeOnControl(NumeroControlIcon, Sub() NumeroControlIcon.Tag = IconoNuevo)
            AppHelpers.InvokeOnControl(NumeroControlIcon, Sub() NumeroControlIcon.Visible = True)
            AppHelpers.InvokeOnControl(NumeroControlIcon, Sub() NumeroControlIcon.Select())
            AppHelpers.InvokeOnControl(NumeroLabel, Sub() NumeroLabel.Text = Me.TextBox1.Text)
            AppHelpers.InvokeOnControl(NumeroLabel, Sub() NumeroLabel.Visible = True)


            ' Set before the form closes, so the caller can see after ShowDialog that the install
            ' finished.
            FormProjectInstall.ModpackInstallOk = True
            Me.Hide()
            ' The success message is shown only when the eighth entry of Form1.Comportamiento
            ' equals the resolved setting string.
            If Form1.Comportamiento(7) = StringResolver.GetString(1216399843) Then AppHelpers.ShowMessageBox("Modpack installed succes.", "", MessageBoxButtons.OK, MessageBoxIcon.None)
            Me.Close()
        Catch ex As Exception
            AppHelpers.ShowMessageBox(ex.Message, "Error Installing Modpack.", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub BotonIcon_Click(sender As Object, e As EventArgs) Handles BotonIcon.Click
        Try
            ' The chosen icon comes back through Form1's shared fields. Only the path is used
            ' here, while the name is read when the install writes its settings.
            FormIconUniversal.ShowDialog()
            ' Errors from the dialog or image loading are ignored, and the button keeps its
            ' current image.
            If Form1.rutaicono <> Nothing Then AppHelpers.InvokeOnControl(Me.BotonIcon, Sub() Me.BotonIcon.Image = AppHelpers.LoadImageFile(Form1.rutaicono))
        Catch
        End Try
    End Sub
    Private Sub FormProjectInstall_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Turns off the WinForms cross-thread check for the whole process, so the direct control
        ' reads in the workers, such as ComboBox3.SelectedItem in BackgroundLoad2, do not throw.
        Control.CheckForIllegalCrossThreadCalls = False
        AppHelpers.InvokeOnControl(Me.GifColores, Sub() Me.GifColores.Visible = False)
        AppHelpers.InvokeOnControl(Me.Panel1, Sub() Me.Panel1.Visible = False)
        AppHelpers.InvokeOnControl(Me.BotonIcon, Sub() Me.BotonIcon.Image = ImageResources.TntIcon)
        AppHelpers.InvokeOnControl(Me.BotonIcon, Sub() Me.BotonIcon.Enabled = True)


        ' A placeholder name. The install button rejects it until the user or the loaded JSON
        ' replaces it.
        AppHelpers.InvokeOnControl(Me.TextBox1, Sub() Me.TextBox1.Text = "MyPaCk")
        AppHelpers.InvokeOnControl(Me.TextBox1, Sub() Me.TextBox1.Enabled = True)
        AppHelpers.InvokeOnControl(Me.TextBox1, Sub() Me.TextBox1.Focus())

        ' The version list stays disabled until BackgroundLoad1 has filled it, which keeps version
        ' selection from running before JsonLeido is set.
        AppHelpers.InvokeOnControl(Me.ComboBox3, Sub() Me.ComboBox3.Enabled = False)
        AppHelpers.InvokeOnControl(Me.BotonInstalar, Sub() Me.BotonInstalar.Enabled = True)
        AppHelpers.InvokeOnControl(Me.BotonCerrar, Sub() Me.BotonCerrar.Enabled = True)


        ' Clears the icon choice from any earlier use of the dialog, so a new install starts with
        ' the default icon.
        Form1.rutaicono = Nothing
        Form1.nombreicono = Nothing
        TextoError = Nothing
        ProjectList.Clear()
        If (BackgroundLoad1.IsBusy) Then If BackgroundLoad1.IsBusy Then BackgroundLoad1.CancelAsync()
        If (BackgroundLoad2.IsBusy) Then If BackgroundLoad2.IsBusy Then BackgroundLoad2.CancelAsync()
        If (BackgroundWorker1.IsBusy) Then If BackgroundWorker1.IsBusy Then BackgroundWorker1.CancelAsync()
        ' Starts the load chain: BackgroundLoad1, then selection of the first version, then
        ' BackgroundLoad2.
        BackgroundLoad1.RunWorkerAsync()

    End Sub
    Private Sub BackgroundLoad1_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundLoad1.DoWork
        AppHelpers.InvokeOnControl(Me.ComboBox3, Sub() Me.ComboBox3.Properties.Items.Clear())
        ' The fields of the earlier selection are cleared before new ones are loaded, so a failed
        ' load leaves no stale download data.
        NombreFile = Nothing
        AppHelpers.ActivationKey = Nothing
        AppHelpers.ProductName = Nothing
        Sha1 = Nothing
        If AppHelpers.IsOnline Then
            Try
                Dim NumeroDontInstance1 = AppHelpers.FindFreeFolderIndex()
                ' A return of 0 is treated as having no free instance number.
                If NumeroDontInstance1 = 0 Then
                    TextoError = "Err0x100 - Dont Load Path . . ."
                    Exit Sub
                End If
                NumeroInstancia = NumeroDontInstance1
                ' Each instance number gets two folders: the data folder for the name and icon, and
                ' the instance folder for the unpacked game files.
                InstanciaSelecSystem = Form1.UbicacionActualApp & StringResolver.GetString(1216400024) & NumeroDontInstance1
                InstanciaSelec = Form1.UbicacionActualApp & StringResolver.GetString(1216401877) & NumeroDontInstance1
                Dim NombreInstall = FormProjectInstall.NombreInstallJson
                JsonLeido = AppHelpers.DownloadText(NombreInstall)
                If JsonLeido <> Nothing Then
                    Dim jLeido As ViewModelFactory.UpdateModpack = JsonConvert.DeserializeObject(Of ViewModelFactory.UpdateModpack)(JsonLeido)
                    ' The modpack name from the JSON replaces the placeholder, and the user may
                    ' still edit it.
                    AppHelpers.InvokeOnControl(Me.TextBox1, Sub() Me.TextBox1.Text = jLeido.modpack)
                    NombreModpack = jLeido.modpack
                    Dim MisVersiones As ViewModelFactory.Versiones() = jLeido.versiones
                    For Each v As ViewModelFactory.Versiones In MisVersiones
                        ' Versions are added in JSON order, and the completion handler selects
                        ' index 0, the first one.
                        AppHelpers.InvokeOnControl(Me.ComboBox3, Sub() Me.ComboBox3.Properties.Items.Add(v.version))
                    Next
                Else
                    TextoError = "Error, the json file could not be loaded."
                End If
            Catch ex As Exception
                TextoError = "Error, could not load the modpack " & ex.Message
            End Try
        Else
            TextoError = "Err0x001 - Not connection . . ."
        End If
    End Sub

    ''' <summary>
    ''' On any load error the form shows it and closes. Otherwise it selects the first version,
    ''' which raises SelectedIndexChanged and loads that version's details.
    ''' </summary>
    Private Sub BackgroundLoad1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundLoad1.RunWorkerCompleted
        If TextoError <> Nothing Then
            AppHelpers.ShowMessageBox("Error, " & TextoError, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If
        Try
            ' An empty version list makes index 0 invalid. That error is ignored and the list is
            ' still enabled.
            AppHelpers.InvokeOnControl(Me.ComboBox3, Sub() Me.ComboBox3.SelectedIndex = 0)
        Catch
        End Try
        AppHelpers.InvokeOnControl(Me.ComboBox3, Sub() Me.ComboBox3.Enabled = True)
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        Try
            ' Install stays disabled until BackgroundLoad2 finishes, so it cannot start with the
            ' previous version's file, hash or link.
            AppHelpers.InvokeOnControl(Me.BotonInstalar, Sub() Me.BotonInstalar.Enabled = False)
            If (BackgroundLoad2.IsBusy) Then If BackgroundLoad2.IsBusy Then BackgroundLoad2.CancelAsync()
            BackgroundLoad2.RunWorkerAsync()
        Catch
        End Try
    End Sub

    Private Sub BackgroundLoad2_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundLoad2.DoWork
        Try
            If JsonLeido <> Nothing Then
                ' Parses the stored JSON again and takes the first entry whose version text equals
                ' the selected item.
                Dim MisVersiones As ViewModelFactory.Versiones() = JsonConvert.DeserializeObject(Of ViewModelFactory.UpdateModpack)(JsonLeido).versiones
                For Each v As ViewModelFactory.Versiones In MisVersiones
                    If v.version = Me.ComboBox3.SelectedItem.ToString Then
                        ' A fixed four-character marker in the version text is turned into line
                        ' breaks before display.
                        AppHelpers.InvokeOnControl(Me.LabelControl1, Sub() Me.LabelControl1.Text = Replace(v.texto, Chr(160) & Chr(169) & Chr(160) & Chr(32), vbCrLf, 1, -1, CompareMethod.Binary))

                        NombreFile = v.file
                        AppHelpers.ActivationKey = v.link1
                        ' link2 becomes the download URL that BackgroundWorker1_RunWorkerCompleted
                        ' queues, and link1 is only stored.
                        AppHelpers.ProductName = v.link2
                        Sha1 = v.sha1
                        Exit For
                    End If

                Next
            End If
        Catch
            ' On a parse or lookup error both controls are disabled, but the completion handler
            ' enables them again.
            AppHelpers.InvokeOnControl(Me.ComboBox3, Sub() Me.ComboBox3.Enabled = False)
            AppHelpers.InvokeOnControl(Me.BotonInstalar, Sub() Me.BotonInstalar.Enabled = False)
        End Try
    End Sub

    Private Sub BackgroundLoad2_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundLoad2.RunWorkerCompleted
        AppHelpers.InvokeOnControl(Me.BotonInstalar, Sub() Me.BotonInstalar.Enabled = True)
        AppHelpers.InvokeOnControl(Me.ComboBox3, Sub() Me.ComboBox3.Enabled = True)
    End Sub

    Private Sub BotonInstalar_Click(sender As Object, e As EventArgs) Handles BotonInstalar.Click
        ' Checks the placeholder first, and an empty name compares equal to Nothing in Visual
        ' Basic.
        If Me.TextBox1.Text = "MyPaCk" OrElse Me.TextBox1.Text = Nothing Then
            AppHelpers.ShowMessageBox("Error, Please Enter A Name Modpack.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If NumeroInstancia = 0 Then
            AppHelpers.ShowMessageBox("Error, The modpack cannot be null.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Shows the progress panel and locks every input for the rest of the install, until the
        ' form closes.
        AppHelpers.InvokeOnControl(Me.GifColores, Sub() Me.GifColores.Visible = True)
        AppHelpers.InvokeOnControl(Me.Panel1, Sub() Me.Panel1.Visible = True)

        AppHelpers.InvokeOnControl(Me.ComboBox3, Sub() Me.ComboBox3.Enabled = False)
        AppHelpers.InvokeOnControl(Me.BotonInstalar, Sub() Me.BotonInstalar.Enabled = False)
        AppHelpers.InvokeOnControl(Me.BotonIcon, Sub() Me.BotonIcon.Enabled = False)
        AppHelpers.InvokeOnControl(Me.TextBox1, Sub() Me.TextBox1.Enabled = False)
        AppHelpers.InvokeOnControl(Me.BotonCerrar, Sub() Me.BotonCerrar.Enabled = False)
        If (BackgroundWorker1.IsBusy) Then If BackgroundWorker1.IsBusy Then BackgroundWorker1.CancelAsync()
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    Private Sub BackgroundWorker1_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Resets the URL list and error slot so that a new install does not inherit an earlier
        ' run's state.
        ProjectList.Clear()
        TextoError = Nothing
        If AppHelpers.IsOnline Then
            ' An existing data folder means the number is taken, so nothing is overwritten. The
            ' numbered folder is recycled and recreated empty instead.
            If My.Computer.FileSystem.DirectoryExists(InstanciaSelecSystem) Then
                TextoError = "Error, there is already a modpack installed, please try with another name."
                Exit Sub
            Else
                ' The instance folder is recycled and recreated only when no data folder exists
                ' for this number. If the folder still exists after recycling, the handler ends
                ' with no error and the existing folder is reused.
                Call AppHelpers.DeleteDirectoryToRecycleBin(InstanciaSelec)
                If My.Computer.FileSystem.DirectoryExists(InstanciaSelec) = False Then
                    System.IO.Directory.CreateDirectory(InstanciaSelec)
                    Exit Sub
                End If
            End If
        Else
            TextoError = "Err0x001 - Not connection . . ."
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Async so that it can await the license call on the UI thread, between the folder check and
    ''' the start of the download.
    ''' </summary>
    Private Async Sub BackgroundWorker1_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Each new install starts at the first download attempt, so the hash retry is
            ' available again.
            ProjectIntento = 1
            If TextoError <> Nothing Then
                AppHelpers.InvokeOnControl(Me.GifColores, Sub() Me.GifColores.Visible = False)
                AppHelpers.ShowMessageBox("Error, " & TextoError, "Err0x200", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            Else

                ' A URL containing the hard-coded host prefix first needs the password dialog to
                ' set ResponseType. ActivateLicenseAsync must then leave StatusMessage empty
                ' before the URL is queued. Any other URL is queued directly.
                If AppHelpers.ProductName.Contains("https://mediafilez.forgecdn.net") Then
                    AppHelpers.AuthorizedEmail = "CurseForgeLoad"
                    FormPassword.ShowDialog()
                    If AppHelpers.ResponseType = Nothing Then
                        AppHelpers.ShowMessageBox("The operation cannot be performed.", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Me.Close()
                        Exit Sub
                    End If

                    ' The instance folder path is passed with a trailing separator, as the
                    ' extraction call also uses.
                    Await AppHelpers.ActivateLicenseAsync(AppHelpers.ProductName, AppHelpers.ResponseType, InstanciaSelec & "\")
                    If AppHelpers.StatusMessage = Nothing Then
                        ProjectList.Add(AppHelpers.ProductName)
                    Else
                        AppHelpers.ShowMessageBox(AppHelpers.StatusMessage, "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Me.Close()
                        Exit Sub
                    End If
                Else
                    ProjectList.Add(AppHelpers.ProductName)
                End If


                With Downloader

                    ' The file list is replaced, not appended to, so only this install's URL is
                    ' downloaded, into the instance folder.
                    .Files.Clear()

                    .LocalDirectory = InstanciaSelec

                    For Each Line As String In ProjectList
                        .Files.Add(New FileDownloaderPRO.DownloadFile(Line))
                    Next

                    .Start()

                End With
            End If
        Catch
        End Try
    End Sub
    Private Sub FormProjectInstall_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Stopping a downloader that never started may throw, so the call is wrapped and its error
        ' ignored.
        Try : Downloader.Stop() : Catch : End Try
        AppHelpers.InvokeOnControl(Me.ComboBox3, Sub() Me.ComboBox3.Properties.Items.Clear())
        ' Replaces the versions with a single "Done" item. Selecting it raises
        ' SelectedIndexChanged during closing, and BackgroundLoad2 finds no matching version.
        AppHelpers.InvokeOnControl(Me.ComboBox3, Sub() Me.ComboBox3.Properties.Items.Add("Done"))
        AppHelpers.InvokeOnControl(Me.ComboBox3, Sub() Me.ComboBox3.SelectedIndex = 0)
        ' Each worker that is still running is asked to cancel.
        If (BackgroundLoad1.IsBusy) Then If BackgroundLoad1.IsBusy Then BackgroundLoad1.CancelAsync()
        If (BackgroundLoad2.IsBusy) Then If BackgroundLoad2.IsBusy Then BackgroundLoad2.CancelAsync()
        If (BackgroundFinal.IsBusy) Then If BackgroundFinal.IsBusy Then BackgroundFinal.CancelAsync()
        If (BackgroundWorker1.IsBusy) Then If BackgroundWorker1.IsBusy Then BackgroundWorker1.CancelAsync()
    End Sub
    Private Sub BotonCerrar_Click(sender As Object, e As EventArgs) Handles BotonCerrar.Click
        Me.Close()
    End Sub
End Class
