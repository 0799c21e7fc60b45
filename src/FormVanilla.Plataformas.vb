' Drives the new-instance dialog's platform choice and install flow through a chain of
' BackgroundWorkers that share state in MinecraftVersionLoader and the main form. Clicking a
' platform box records Plataforma and runs BackgroundPlataformas, which unchecks the other boxes
' and may restart BackgroundVanilla or BackgroundForge. A grid row click then stores the chosen
' version fields. The create button runs BackBotonCrear, which checks the input and reserves an
' instance folder; its completion starts the install worker for the chosen platform. For Forge,
' BackInstallForge's completion queues downloads, and BgFinalForge writes the instance metadata
' and binds the new card on the main form. Errors pass between stages as text in
' MinecraftVersionLoader.ErrorMessage or MsgErrorBotonCrear, and the completed handlers show them
' on the UI thread.
Imports DevExpress.XtraEditors
Imports ValmeLio.Downloads.Classes
Imports Newtonsoft.Json.Linq
Imports System.IO

Partial Public Class FormVanilla
    Inherits XtraForm
    ''' <summary>
    ''' Set when a platform box is clicked while BackgroundPlataformas is still running.
    ''' BackgroundPlataformas_RunWorkerCompleted reads it to start one more pass, then clears it.
    ''' </summary>
    Private PlataformaPendiente As Boolean


    ''' <summary>
    ''' Runs on the UI thread after BackInstallForge finishes. Error text left in
    ''' MinecraftVersionLoader.ErrorMessage by the earlier stage closes the dialog before any
    ''' download is queued. Otherwise the version folder is made and the downloader is loaded with
    ''' every URL in DownloadUrls.
    ''' </summary>
    Private Sub BackInstallForge_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackInstallForge.RunWorkerCompleted
        If MinecraftVersionLoader.ErrorMessage <> Nothing Then
            AppHelpers.ShowMessageBox(MinecraftVersionLoader.ErrorMessage, StringResolver.GetString(1216357308), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close() : Exit Sub
        End If

        Try
            ' CreateDirectory also makes missing parent folders and does nothing if the folder
            ' already exists. The path is joined by plain concatenation with no separator added,
            ' so any separator has to come from InstallDirectory itself.
            Directory.CreateDirectory(MinecraftVersionLoader.InstallDirectory + MinecraftVersionLoader.SelectedVersion)
            Dim file As String
            With Downloader
                ' Clearing first keeps files queued by an earlier run from being downloaded again
                ' into this folder.
                .Files.Clear()
                .LocalDirectory = MinecraftVersionLoader.InstallDirectory + MinecraftVersionLoader.SelectedVersion + StringResolver.GetString(1216403910)
                ' One DownloadFile is added per URL, in the order DownloadUrls yields them. An
                ' empty list still reaches Start with nothing queued.
                For Each file In MinecraftVersionLoader.DownloadUrls
                    .Files.Add(New FileDownloaderPRO.DownloadFile(file))
                Next
                .Start()
            End With
        Catch ex As Exception
            ' A failure here only shows a message; unlike the error branch above, the dialog stays
            ' open.
            AppHelpers.ShowMessageBox(ex.Message, StringResolver.GetString(1216357342), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on a worker thread and finishes the instance: an optional copy of an earlier folder,
    ''' two metadata files, a profile entry and an analytics event. Nothing is shown from here. Any
    ''' exception becomes ErrorMessage, which BgFinalForge_RunWorkerCompleted reads.
    ''' </summary>
    Private Sub BgFinalForge_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BgFinalForge.DoWork
        Try
            ' Cleared first so error text from an earlier stage is not mistaken for a failure of
            ' this one.
            MinecraftVersionLoader.ErrorMessage = Nothing


            ' Method calls bind tighter than &, so both Replace calls act only on the second
            ' Format result. The first formatted part and the separator are kept whole.
            Dim date1 = Format(Now, StringResolver.GetString(1216397453)) & StringResolver.GetString(1216397445) & Format(Now, StringResolver.GetString(1216397468)).Replace(StringResolver.GetString(1216397460), Nothing).Replace(StringResolver.GetString(1216397484), Nothing)

            ' Runs only for one Launcher value. Folders numbered 1 to 3 are tried in order, and
            ' the first one that exists is copied into the new instance; Exit For limits this to
            ' one copy. If folders 2 and 3 both exist, only 2 is copied.
            If Form1.Launcher = StringResolver.GetString(1216399915) Then
                For i = 1 To 3
                    Dim id = i.ToString
                    If My.Computer.FileSystem.DirectoryExists(Form1.UbicacionActualApp & StringResolver.GetString(1216401877) & id & StringResolver.GetString(1216451339)) Then

                        ' This runs on a worker thread, so the status label is changed through
                        ' InvokeOnControl.
                        AppHelpers.InvokeOnControl(LabelEstado, New MethodInvoker(Sub()
                                                                                     LabelEstado.Text = StringResolver.GetString(1216450913)
                                                                                 End Sub))
                        Dim origen As String = (Form1.UbicacionActualApp & StringResolver.GetString(1216401877) & id & StringResolver.GetString(1216451339))
                        Dim nuevo = MinecraftVersionLoader.ForgeVersionUrl & StringResolver.GetString(1216451339)
                        ' Overwrite is True, so files already at the target are replaced instead
                        ' of raising an error.
                        My.Computer.FileSystem.CopyDirectory(origen, nuevo, True)

                        Exit For
                    End If
                Next
            End If

            ''personalizar lanzador
            ' The instance folder and its data folder (name and icon) are what the main window lists.
            Directory.CreateDirectory(MinecraftVersionLoader.ForgeVersionUrl)
            ' ForgeVersionUrl and OptifineVersionUrl are set in BackBotonCrear_DoWork from the
            ' reserved index, so this step relies on that worker having run first.
            Directory.CreateDirectory(MinecraftVersionLoader.OptifineVersionUrl)
            ' A blank icon name falls back to a fixed name before it is written into the metadata
            ' below.
            If Form1.nombreicono = Nothing Then Form1.nombreicono = StringResolver.GetString(1216451372)
            ProfileWriter.UpdateProfileEntry(MinecraftVersionLoader.ForgeVersionUrl & StringResolver.GetString(1216357905))


            ' The name comes straight from the text box. The icon is Form1.nombreicono as
            ' defaulted just above.
            Dim ConfLauncherJson As New ViewModelFactory.ClassInfoInsta With {.Nombre = TextEditNombre.Text, .Icono = Form1.nombreicono}
            AppHelpers.WriteTextFile(MinecraftVersionLoader.OptifineVersionUrl & StringResolver.GetString(1216399603), Newtonsoft.Json.JsonConvert.SerializeObject(ConfLauncherJson))


            ' creado takes the timestamp built above. For a new instance, jugado starts at a fixed
            ' text and developer at False.
            Dim InfoJson As New ViewModelFactory.DatosInstancia With {.creado = date1, .jugado = StringResolver.GetString(1216399336), .developer = False}
            AppHelpers.WriteTextFile(MinecraftVersionLoader.ForgeVersionUrl & StringResolver.GetString(1216413031), Newtonsoft.Json.JsonConvert.SerializeObject(InfoJson))


            ' The key is the same resolved string that CheckForge_Click stores in Plataforma,
            ' paired with the chosen ForgeLabel.
            Dim header As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {StringResolver.GetString(1216358170), MinecraftVersionLoader.ForgeLabel}}

            ' Sent last, so the event goes out only when every write above succeeded.
            AnalyticsReporter.SendEvent(StringResolver.GetString(1216451388), header)

        Catch ex As Exception
            MinecraftVersionLoader.ErrorMessage = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after BgFinalForge. It fills the progress bar and finds the card
    ''' controls on the main form for the reserved index. It then either reports the error and
    ''' closes, or binds the card and closes.
    ''' </summary>
    Private Sub BgFinalForge_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BgFinalForge.RunWorkerCompleted
        Try
            Dim binder As New CardBinder()
            binder.Owner = Me
            Dim BgR = New MethodInvoker(Sub()
                                            ProgressBarControl1.EditValue = 100
                                        End Sub)
            AppHelpers.InvokeOnControl(ProgressBarControl1, BgR)
            ' Controls are looked up by name, "b_p" or "l_p" plus MinecraftVersionLoader.Progress,
            ' so index 4 gives "b_p4" and "l_p4". A name that is not found gives Nothing, which
            ' DirectCast passes through.
            binder.CardImage = DirectCast(Form1.XtraScrollableControl1.Controls("b_p" & MinecraftVersionLoader.Progress), PictureEdit)
            binder.CardLabel = DirectCast(Form1.XtraScrollableControl1.Controls("l_p" & MinecraftVersionLoader.Progress), LabelControl)

            ' The bar and the lookups are handled before this check, so the bar shows 100 even
            ' when the stage failed.
            If MinecraftVersionLoader.ErrorMessage <> Nothing Then
                AppHelpers.InvokeOnControl(Me.GifColores, New MethodInvoker(Sub()
                                                                                GifColores.Visible = False
                                                                            End Sub))
                AppHelpers.ShowMessageBox(StringResolver.GetString(1216357423) & MinecraftVersionLoader.ErrorMessage, StringResolver.GetString(1216451406), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' The icon file is found by name in the icon library. When several files match, the
            ' first one returned is used; with none (or no library) the path stays Nothing and the
            ' card shows the main window's default image.
            Try
                binder.CardImagePath = Directory.GetFiles(Form1.UbicacionActualApp & "\images\icon", Form1.nombreicono & ".*")(0)
            Catch
            End Try

            ' Each binder step goes through InvokeOnControl in a fixed order: load, tag, show and
            ' select for the image, then text and show for the label. CardImagePath is assigned
            ' above, before LoadCardImage is queued.
            AppHelpers.InvokeOnControl(binder.CardImage, New MethodInvoker(AddressOf binder.LoadCardImage))
            AppHelpers.InvokeOnControl(binder.CardImage, New MethodInvoker(AddressOf binder.TagCardImage))
            AppHelpers.InvokeOnControl(binder.CardImage, New MethodInvoker(AddressOf binder.ShowCardImage))
            AppHelpers.InvokeOnControl(binder.CardImage, New MethodInvoker(AddressOf binder.SelectCardImage))

            AppHelpers.InvokeOnControl(binder.CardLabel, New MethodInvoker(AddressOf binder.SetCardLabelText))
            AppHelpers.InvokeOnControl(binder.CardLabel, New MethodInvoker(AddressOf binder.ShowCardLabel))

            ' The dialog is hidden first so the optional notice below appears without it; Close
            ' then ends the form in both cases.
            Me.Hide()

            ' Comportamiento(7) is one setting slot of the main form. The completion notice is
            ' shown only when it equals a fixed text.
            If Form1.Comportamiento(7) = StringResolver.GetString(1216399843) Then

                AppHelpers.ShowMessageBox(StringResolver.GetString(1216469849), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.None)
            End If
            Me.Close()
        Catch ex As Exception
            AppHelpers.ShowMessageBox(ex.Message, StringResolver.GetString(1216469887), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' These handlers are empty, so starting BackgroundNeo does no work and its completion does
    ''' nothing.
    ''' </summary>
    Private Sub BackgroundNeo_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundNeo.DoWork

    End Sub

    Private Sub BackgroundNeo_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundNeo.RunWorkerCompleted

    End Sub

    ''' <summary>
    ''' Empty like the Neo handlers; BackgroundQuilt has no work and no completion step here.
    ''' </summary>
    Private Sub BackgroundQuilt_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundQuilt.DoWork
    End Sub

    Private Sub BackgroundQuilt_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundQuilt.RunWorkerCompleted

    End Sub

    ''' <summary>
    ''' Handles MouseClick, so only mouse clicks run it. Clearing SelectedVersion means a grid row
    ''' must be clicked again before BackBotonCrear_RunWorkerCompleted lets the vanilla install
    ''' start.
    ''' </summary>
    Private Sub CheckVanilla_Click(sender As Object, e As EventArgs) Handles CheckVanilla.MouseClick
        Try
            MinecraftVersionLoader.SelectedVersion = Nothing

            Plataforma = StringResolver.GetString(1216358383)

            ' IconoModificado preserves an icon the user chose. Only when it is False are the icon
            ' name and picture replaced with the platform's default.
            If IconoModificado = False Then
                Form1.nombreicono = StringResolver.GetString(1216399473)
                AppHelpers.InvokeOnControl(BotonIcono, New MethodInvoker(Sub()
                                                                            BotonIcono.Image = ImageResources.imagenminecraft
                                                                        End Sub))

            End If

            ' A busy worker cannot be restarted, so the click is recorded in PlataformaPendiente
            ' and the running pass is asked to stop. DoWork never checks CancellationPending, so
            ' the current pass runs to its end. The completed handler then starts the next pass
            ' with the latest Plataforma.
            If BackgroundPlataformas.IsBusy = True Then
                PlataformaPendiente = True
                BackgroundPlataformas.CancelAsync()
            Else
                BackgroundPlataformas.RunWorkerAsync()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as CheckVanilla_Click with its own Plataforma value and default icon, but
    ''' SelectedVersion is left unchanged.
    ''' </summary>
    Private Sub CheckFabric_Click(sender As Object, e As EventArgs) Handles CheckFabric.MouseClick
        Try
            Plataforma = StringResolver.GetString(1216358208)
            If IconoModificado = False Then
                Form1.nombreicono = StringResolver.GetString(1216451438)
                AppHelpers.InvokeOnControl(BotonIcono, New MethodInvoker(Sub()
                                                                            BotonIcono.Image = ImageResources.imagen_fabric1
                                                                        End Sub))
            End If

            If BackgroundPlataformas.IsBusy = True Then
                PlataformaPendiente = True
                BackgroundPlataformas.CancelAsync()
            Else
                BackgroundPlataformas.RunWorkerAsync()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern. Its Plataforma value is the one the BackInstallForge Case in
    ''' BackBotonCrear_RunWorkerCompleted matches, and the one the analytics event uses as its key.
    ''' </summary>
    Private Sub CheckForge_Click(sender As Object, e As EventArgs) Handles CheckForge.MouseClick
        Try
            Plataforma = StringResolver.GetString(1216358170)

            If IconoModificado = False Then
                Form1.nombreicono = StringResolver.GetString(1216451372)
                AppHelpers.InvokeOnControl(BotonIcono, New MethodInvoker(Sub()
                                                                            BotonIcono.Image = ImageResources.imagen_forge1
                                                                        End Sub))
            End If

            If BackgroundPlataformas.IsBusy = True Then
                PlataformaPendiente = True
                BackgroundPlataformas.CancelAsync()
            Else
                BackgroundPlataformas.RunWorkerAsync()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for the Neo box; its Plataforma value leads to no install and no row-click step
    ''' in this file.
    ''' </summary>
    Private Sub CheckNeo_Click(sender As Object, e As EventArgs) Handles CheckNeo.MouseClick
        Try
            Plataforma = StringResolver.GetString(1216357896)
            If IconoModificado = False Then
                Form1.nombreicono = StringResolver.GetString(1216451441)
                AppHelpers.InvokeOnControl(BotonIcono, New MethodInvoker(Sub()
                                                                            BotonIcono.Image = ImageResources.imagenneo
                                                                        End Sub))
            End If


            If BackgroundPlataformas.IsBusy = True Then
                PlataformaPendiente = True
                BackgroundPlataformas.CancelAsync()
            Else
                BackgroundPlataformas.RunWorkerAsync()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for the Quilt box. As with Neo, a row click does nothing for it, and the create
    ''' button only re-enables itself.
    ''' </summary>
    Private Sub CheckQuilt_Click(sender As Object, e As EventArgs) Handles CheckQuilt.MouseClick
        Try
            Plataforma = StringResolver.GetString(1216358028)
            If IconoModificado = False Then
                Form1.nombreicono = StringResolver.GetString(1216451215)
                AppHelpers.InvokeOnControl(BotonIcono, New MethodInvoker(Sub()
                                                                            BotonIcono.Image = ImageResources.imagenquilt
                                                                        End Sub))
            End If

            If BackgroundPlataformas.IsBusy = True Then
                PlataformaPendiente = True
                BackgroundPlataformas.CancelAsync()
            Else
                BackgroundPlataformas.RunWorkerAsync()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Worker thread; every UI change goes through AppHelpers.InvokeOnControl. It clears the grid
    ''' and disables the combos, three platform boxes and the action buttons. It then unchecks the
    ''' other boxes for the chosen Plataforma and, for two of the values, reloads the version list.
    ''' </summary>
    Private Sub BackgroundPlataformas_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundPlataformas.DoWork
        MinecraftVersionLoader.ErrorMessage = Nothing


        AppHelpers.InvokeOnControl(GridControl1, New MethodInvoker(Sub()
                                                                      GridControl1.DataSource = Nothing
                                                                  End Sub))

        AppHelpers.InvokeOnControl(ComboMC, New MethodInvoker(Sub()
                                                                 ComboMC.Enabled = False
                                                             End Sub))

        AppHelpers.InvokeOnControl(ComboRelease, New MethodInvoker(Sub()
                                                                      ComboRelease.Enabled = False
                                                                  End Sub))
        ' CheckVanilla and CheckForge are not disabled here, so those two stay clickable during a
        ' pass.
        AppHelpers.InvokeOnControl(CheckFabric, New MethodInvoker(Sub()
                                                                     CheckFabric.Enabled = False
                                                                 End Sub))
        AppHelpers.InvokeOnControl(CheckNeo, New MethodInvoker(Sub()
                                                                  CheckNeo.Enabled = False
                                                              End Sub))
        AppHelpers.InvokeOnControl(CheckQuilt, New MethodInvoker(Sub()
                                                                    CheckQuilt.Enabled = False
                                                                End Sub))
        AppHelpers.InvokeOnControl(CrearNueva, New MethodInvoker(Sub()
                                                                    CrearNueva.Enabled = False
                                                                End Sub))

        AppHelpers.InvokeOnControl(OkCancelar, New MethodInvoker(Sub()
                                                                    OkCancelar.Enabled = False
                                                                End Sub))
        ' Each Case unchecks the four other boxes, so only the chosen one can remain checked.
        Select Case Plataforma
            Case StringResolver.GetString(1216358383)
                AppHelpers.InvokeOnControl(CheckFabric, New MethodInvoker(Sub()
                                                                             CheckFabric.CheckState = CheckState.Unchecked
                                                                         End Sub))

                AppHelpers.InvokeOnControl(CheckForge, New MethodInvoker(Sub()
                                                                            CheckForge.CheckState = CheckState.Unchecked
                                                                        End Sub))
                AppHelpers.InvokeOnControl(CheckNeo, New MethodInvoker(Sub()
                                                                          CheckNeo.CheckState = CheckState.Unchecked
                                                                      End Sub))
                AppHelpers.InvokeOnControl(CheckQuilt, New MethodInvoker(Sub()
                                                                            CheckQuilt.CheckState = CheckState.Unchecked
                                                                        End Sub))
                ' The list is reloaded only while this box is checked. When it is not, the grid
                ' stays empty and the buttons are handed back.
                If CheckVanilla.CheckState = CheckState.Checked Then
                    If BackgroundVanilla.IsBusy = True Then
                        BackgroundVanilla.CancelAsync()
                    End If
                    ' RunWorkerAsync throws on a busy worker, so SpinUntil blocks this worker
                    ' thread until the other worker is idle. This pass cannot complete until then.
                    System.Threading.SpinWait.SpinUntil(Function() Not BackgroundVanilla.IsBusy)
                    BackgroundVanilla.RunWorkerAsync()
                Else
                    AppHelpers.InvokeOnControl(GridControl1, New MethodInvoker(Sub()
                                                                                  GridControl1.DataSource = Nothing
                                                                              End Sub))
                    ' Nothing reloads here, so Install and Cancel are given back at once.
                    AppHelpers.InvokeOnControl(CrearNueva, New MethodInvoker(Sub() CrearNueva.Enabled = True))
                    AppHelpers.InvokeOnControl(OkCancelar, New MethodInvoker(Sub() OkCancelar.Enabled = True))

                End If

            Case StringResolver.GetString(1216358208)
                AppHelpers.InvokeOnControl(CheckVanilla, New MethodInvoker(Sub()
                                                                              CheckVanilla.CheckState = CheckState.Unchecked
                                                                          End Sub))
                AppHelpers.InvokeOnControl(CheckForge, New MethodInvoker(Sub()
                                                                            CheckForge.CheckState = CheckState.Unchecked
                                                                        End Sub))
                AppHelpers.InvokeOnControl(CheckNeo, New MethodInvoker(Sub()
                                                                          CheckNeo.CheckState = CheckState.Unchecked
                                                                      End Sub))
                AppHelpers.InvokeOnControl(CheckQuilt, New MethodInvoker(Sub()
                                                                            CheckQuilt.CheckState = CheckState.Unchecked
                                                                        End Sub))
            Case StringResolver.GetString(1216358170)
                AppHelpers.InvokeOnControl(CheckVanilla, New MethodInvoker(Sub()
                                                                              CheckVanilla.CheckState = CheckState.Unchecked
                                                                          End Sub))
                AppHelpers.InvokeOnControl(CheckFabric, New MethodInvoker(Sub()
                                                                             CheckFabric.CheckState = CheckState.Unchecked
                                                                         End Sub))
                AppHelpers.InvokeOnControl(CheckNeo, New MethodInvoker(Sub()
                                                                          CheckNeo.CheckState = CheckState.Unchecked
                                                                      End Sub))
                AppHelpers.InvokeOnControl(CheckQuilt, New MethodInvoker(Sub()
                                                                            CheckQuilt.CheckState = CheckState.Unchecked
                                                                        End Sub))
                ' Same reload rule as the first Case, applied to BackgroundForge.
                If CheckForge.CheckState = CheckState.Checked Then

                    If BackgroundForge.IsBusy = True Then
                        BackgroundForge.CancelAsync()
                    End If
                    System.Threading.SpinWait.SpinUntil(Function() Not BackgroundForge.IsBusy)
                    BackgroundForge.RunWorkerAsync()
                Else
                    AppHelpers.InvokeOnControl(GridControl1, New MethodInvoker(Sub()
                                                                                  GridControl1.DataSource = Nothing
                                                                              End Sub))
                    ' Nothing reloads here, so Install and Cancel are given back at once.
                    AppHelpers.InvokeOnControl(CrearNueva, New MethodInvoker(Sub() CrearNueva.Enabled = True))
                    AppHelpers.InvokeOnControl(OkCancelar, New MethodInvoker(Sub() OkCancelar.Enabled = True))

                End If

            ' This Case only unchecks boxes; the grid stays cleared and no list worker starts.
            Case StringResolver.GetString(1216357896)
                AppHelpers.InvokeOnControl(CheckVanilla, New MethodInvoker(Sub()
                                                                              CheckVanilla.CheckState = CheckState.Unchecked
                                                                          End Sub))
                AppHelpers.InvokeOnControl(CheckFabric, New MethodInvoker(Sub()
                                                                             CheckFabric.CheckState = CheckState.Unchecked
                                                                         End Sub))
                AppHelpers.InvokeOnControl(CheckForge, New MethodInvoker(Sub()
                                                                            CheckForge.CheckState = CheckState.Unchecked
                                                                        End Sub))
                AppHelpers.InvokeOnControl(CheckQuilt, New MethodInvoker(Sub()
                                                                            CheckQuilt.CheckState = CheckState.Unchecked
                                                                        End Sub))
            ' Same as the Case above: boxes are unchecked and nothing is reloaded.
            Case StringResolver.GetString(1216358028)
                AppHelpers.InvokeOnControl(CheckVanilla, New MethodInvoker(Sub()
                                                                              CheckVanilla.CheckState = CheckState.Unchecked
                                                                          End Sub))
                AppHelpers.InvokeOnControl(CheckFabric, New MethodInvoker(Sub()
                                                                             CheckFabric.CheckState = CheckState.Unchecked
                                                                         End Sub))
                AppHelpers.InvokeOnControl(CheckForge, New MethodInvoker(Sub()
                                                                            CheckForge.CheckState = CheckState.Unchecked
                                                                        End Sub))
                AppHelpers.InvokeOnControl(CheckNeo, New MethodInvoker(Sub()
                                                                          CheckNeo.CheckState = CheckState.Unchecked
                                                                      End Sub))

        End Select
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. A worker exception is copied into ErrorMessage, so both kinds of
    ''' failure close the dialog the same way. Otherwise, a click recorded during the pass starts
    ''' one more pass.
    ''' </summary>
    Private Sub BackgroundPlataformas_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundPlataformas.RunWorkerCompleted
        If e.Error IsNot Nothing Then MinecraftVersionLoader.ErrorMessage = e.Error.Message
        If MinecraftVersionLoader.ErrorMessage <> Nothing Then
            AppHelpers.ShowMessageBox(MinecraftVersionLoader.ErrorMessage, StringResolver.GetString(1216357207), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        ElseIf PlataformaPendiente Then
            ' The flag is cleared before restarting, so any number of clicks during one pass cause
            ' one extra pass, using the last Plataforma set. Clicking two boxes while busy reruns
            ' once, for the second box.
            PlataformaPendiente = False
            BackgroundPlataformas.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Stores the clicked row's values in MinecraftVersionLoader for the install step. Which
    ''' columns are read depends on Plataforma; the other platform values ignore the click.
    ''' </summary>
    Private Sub GridView1_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridView1.RowClick
        Try
            Select Case Plataforma
                Case StringResolver.GetString(1216358383)
                    ' An empty grid is left alone so that no row handle is read from it.
                    If GridView1.RowCount = 0 Then
                        Exit Sub
                    End If
                    ' A cell that returns Nothing makes ToString throw. The empty Catch then
                    ' leaves the remaining fields as they were.
                    MinecraftVersionLoader.SelectedVersion = GridView1.GetRowCellValue(e.RowHandle, StringResolver.GetString(1216359673)).ToString()
                    MinecraftVersionLoader.VersionJsonUrl = GridView1.GetRowCellValue(e.RowHandle, StringResolver.GetString(1216359429)).ToString()


                Case StringResolver.GetString(1216358208)

                Case StringResolver.GetString(1216358170)

                    If GridView1.RowCount = 0 Then
                        Exit Sub
                    End If

                    ' The same two grid columns the vanilla Case reads are stored here, under
                    ' different fields.
                    MinecraftVersionLoader.ForgeLabel = GridView1.GetRowCellValue(e.RowHandle, StringResolver.GetString(1216359673)).ToString()
                    MinecraftVersionLoader.OptifineLabel = GridView1.GetRowCellValue(e.RowHandle, StringResolver.GetString(1216359429)).ToString()
                    ' The label is split on every character of the resolved separator text, the
                    ' pieces are reversed, and (0) takes the last piece. A label that splits into
                    ' three pieces keeps the third; with no separator present, the whole label is
                    ' kept.
                    MinecraftVersionLoader.ServerUrl = MinecraftVersionLoader.OptifineLabel.Split(StringResolver.GetString(1216404071).ToCharArray()).Reverse()(0).ToString()

                Case StringResolver.GetString(1216357896)

                Case StringResolver.GetString(1216358028)

            End Select

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. The button is disabled at once so a second click cannot start another
    ''' pass before the checks finish.
    ''' </summary>
    Private Sub CrearNueva_Click(sender As Object, e As EventArgs) Handles CrearNueva.Click
        Try
            AppHelpers.InvokeOnControl(CrearNueva, New MethodInvoker(Sub()
                                                                        CrearNueva.Enabled = False
                                                                    End Sub))

            ' CancelAsync only sets a flag, and BackBotonCrear_DoWork never reads it.
            If BackBotonCrear.IsBusy = True Then
                BackBotonCrear.CancelAsync()
            End If
            BackBotonCrear.RunWorkerAsync()


        Catch ex As Exception
            AppHelpers.ShowMessageBox(ex.Message, StringResolver.GetString(1216451231), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Worker thread. Checks that the machine is online and that a name was typed, then reserves a
    ''' free instance index and derives the folder paths. Any failure leaves its text in
    ''' MsgErrorBotonCrear for the completed handler.
    ''' </summary>
    Private Sub BackBotonCrear_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackBotonCrear.DoWork
        ' Reset first so a message from an earlier press does not abort this one.
        MsgErrorBotonCrear = Nothing

        If Not AppHelpers.IsOnline Then

            MsgErrorBotonCrear = StringResolver.GetString(1216398132)
            AppHelpers.InvokeOnControl(CrearNueva, New MethodInvoker(Sub()
                                                                        CrearNueva.Enabled = True
                                                                    End Sub))

            Exit Sub
        End If

        ' In Visual Basic, comparing a String with Nothing treats Nothing as the empty string, so
        ' an empty box also fails this check.
        If TextEditNombre.Text = Nothing Then

            MsgErrorBotonCrear = StringResolver.GetString(1216454048)

            AppHelpers.InvokeOnControl(CrearNueva, New MethodInvoker(Sub()
                                                                        CrearNueva.Enabled = True
                                                                    End Sub))

            Exit Sub
        End If
        Dim letra As Integer
        letra = AppHelpers.FindFreeFolderIndex()
        ' For an Integer, Nothing means 0, so a returned index of 0 counts as no free folder. The
        ' button is not re-enabled on this path, but the completed handler closes the dialog
        ' because a message is set.
        If letra = Nothing Then
            MsgErrorBotonCrear = StringResolver.GetString(1216470148)
            Exit Sub
        End If
        ' The index is shared. Progress later names the card controls and here forms the folder
        ' suffix, and the main form records it as the selected button.
        MinecraftVersionLoader.Progress = letra
        Form1.NumeroBotonSeleccionado = letra
        ' Anything already in the reserved folder is sent to the recycle bin before the new
        ' instance uses that path.
        AppHelpers.DeleteDirectoryToRecycleBin(Form1.UbicacionActualApp & StringResolver.GetString(1216401877) & MinecraftVersionLoader.Progress)
        ' Both paths end with the same index after their own resolved prefixes; index 4 makes both
        ' end in "4".
        MinecraftVersionLoader.ForgeVersionUrl = Form1.UbicacionActualApp & StringResolver.GetString(1216401877) & MinecraftVersionLoader.Progress
        MinecraftVersionLoader.OptifineVersionUrl = Form1.UbicacionActualApp & StringResolver.GetString(1216400024) & MinecraftVersionLoader.Progress


        ' InstallDirectory extends ForgeVersionUrl, so BackInstallForge_RunWorkerCompleted creates
        ' the version folders under the new instance path.
        MinecraftVersionLoader.InstallDirectory = MinecraftVersionLoader.ForgeVersionUrl & StringResolver.GetString(1216357859)

    End Sub

    ''' <summary>
    ''' Runs on the UI thread. Shows any validation error and closes. Otherwise it checks that a row
    ''' was picked for the chosen platform, starts that platform's install worker, then locks the
    ''' form.
    ''' </summary>
    Private Sub BackBotonCrear_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackBotonCrear.RunWorkerCompleted


        ' The form closes on any message, including the offline, empty-name and no-free-folder
        ' ones.
        If MsgErrorBotonCrear <> Nothing Then
            AppHelpers.ShowMessageBox(MsgErrorBotonCrear, StringResolver.GetString(1216451236), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close() : Exit Sub
        End If

        Select Case Plataforma
            Case StringResolver.GetString(1216358383)
                ' Or evaluates both sides. If either value is still Nothing, the user is told to
                ' pick a row and the button is handed back.
                If MinecraftVersionLoader.SelectedVersion = Nothing Or MinecraftVersionLoader.VersionJsonUrl = Nothing Then
                    AppHelpers.ShowMessageBox(StringResolver.GetString(1216357003),
                                    StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    AppHelpers.InvokeOnControl(CrearNueva, New MethodInvoker(Sub()
                                                                                CrearNueva.Enabled = True
                                                                            End Sub))
                    Exit Sub
                End If
                ' CancelAsync here only sets the flag; RunWorkerAsync then starts the install.
                If BackInstallVanilla.IsBusy = True Then
                    BackInstallVanilla.CancelAsync()

                End If
                BackInstallVanilla.RunWorkerAsync()

            ' Visual Basic Case blocks do not fall through, so this Case starts no install
            ' for this platform. It re-enables the button and returns before the controls are
            ' locked.
            Case StringResolver.GetString(1216358208)
                AppHelpers.InvokeOnControl(CrearNueva, New MethodInvoker(Sub()
                                                                            CrearNueva.Enabled = True
                                                                        End Sub))
                Exit Sub
            Case StringResolver.GetString(1216358170)
                ' ForgeLabel and OptifineLabel come from GridView1_RowClick. CheckForge_Click does
                ' not clear them, so a row picked earlier still satisfies this check.
                If MinecraftVersionLoader.ForgeLabel = Nothing Or MinecraftVersionLoader.OptifineLabel = Nothing Then
                    AppHelpers.ShowMessageBox(StringResolver.GetString(1216357028),
                                    StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Information)

                    AppHelpers.InvokeOnControl(CrearNueva, New MethodInvoker(Sub()
                                                                                CrearNueva.Enabled = True
                                                                            End Sub))
                    Exit Sub
                End If

                If BackInstallForge.IsBusy = True Then
                    BackInstallForge.CancelAsync()
                End If
                BackInstallForge.RunWorkerAsync()
            ' Both remaining values just hand the button back; this file has no install for them.
            Case StringResolver.GetString(1216357896), StringResolver.GetString(1216358028)
                AppHelpers.InvokeOnControl(CrearNueva, New MethodInvoker(Sub()
                                                                            CrearNueva.Enabled = True
                                                                        End Sub))
                Exit Sub
        End Select
        ' This runs for every platform that did not exit above.
        AppHelpers.InvokeOnControl(GifColores, New MethodInvoker(Sub()
                                                                    GifColores.Visible = True
                                                                End Sub))
        AppHelpers.InvokeOnControl(Panel1, New MethodInvoker(Sub()
                                                                Panel1.Visible = True
                                                            End Sub))
        AppHelpers.InvokeOnControl(BotonIcono, New MethodInvoker(Sub()
                                                                    BotonIcono.Enabled = False
                                                                End Sub))
        AppHelpers.InvokeOnControl(TextEditNombre, New MethodInvoker(Sub()
                                                                        TextEditNombre.Enabled = False
                                                                    End Sub))
        AppHelpers.InvokeOnControl(ComboMC, New MethodInvoker(Sub()
                                                                 ComboMC.Enabled = False
                                                             End Sub))

        AppHelpers.InvokeOnControl(ComboRelease, New MethodInvoker(Sub()
                                                                      ComboRelease.Enabled = False
                                                                  End Sub))


        AppHelpers.InvokeOnControl(CheckVanilla, New MethodInvoker(Sub()
                                                                      CheckVanilla.Enabled = False
                                                                  End Sub))
        AppHelpers.InvokeOnControl(CheckFabric, New MethodInvoker(Sub()
                                                                     CheckFabric.Enabled = False
                                                                 End Sub))

        AppHelpers.InvokeOnControl(CheckForge, New MethodInvoker(Sub()
                                                                    CheckForge.Enabled = False
                                                                End Sub))
        AppHelpers.InvokeOnControl(CheckNeo, New MethodInvoker(Sub()
                                                                  CheckNeo.Enabled = False
                                                              End Sub))
        AppHelpers.InvokeOnControl(CheckQuilt, New MethodInvoker(Sub()
                                                                    CheckQuilt.Enabled = False
                                                                End Sub))

        ' The grid is disabled as well, so row clicks cannot change the stored selection during
        ' the install.
        AppHelpers.InvokeOnControl(GridControl1, New MethodInvoker(Sub()
                                                                      GridControl1.Enabled = False
                                                                  End Sub))


    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the icon form closes. The picture is then reloaded from
    ''' Form1.rutaicono, and any failure leaves the old image.
    ''' </summary>
    Private Sub C_BotonIcono_Click(sender As Object, e As EventArgs) Handles C_BotonIcono.Click
        Try
            FormIconUniversal.ShowDialog()
            AppHelpers.InvokeOnControl(C_BotonIcono, New MethodInvoker(Sub()
                                                                          C_BotonIcono.Image = AppHelpers.LoadImageFile(Form1.rutaicono)
                                                                      End Sub))
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' On click, clears the fixed placeholder text and switches to a bold font. Once the text
    ''' differs from the placeholder, further clicks leave the box alone.
    ''' </summary>
    Private Sub C_TextEditNombre_Click(sender As Object, e As EventArgs) Handles C_TextEditNombre.Click
        Try
            If C_TextEditNombre.Text = "Escribe el nombre" Then
                AppHelpers.InvokeOnControl(C_TextEditNombre, New MethodInvoker(Sub()
                                                                                  C_TextEditNombre.Text = Nothing
                                                                              End Sub))
                AppHelpers.InvokeOnControl(C_TextEditNombre, New MethodInvoker(Sub()
                                                                                  C_TextEditNombre.Font = New Font(StringResolver.GetString(1216403439), 9.75F, FontStyle.Bold)
                                                                              End Sub))
            End If
        Catch
        End Try
    End Sub
End Class
