Imports ValmeLio.Downloads.Classes
Imports System.IO
Imports Newtonsoft.Json
Imports System.Text
Imports Ionic.Zip
Imports System.Security.Cryptography
Imports System.Security.Permissions
Imports System.Security.Principal
Imports System.Threading
Imports System.Net.WebRequestMethods
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors


Partial Public Class Form1
    Inherits DevExpress.XtraEditors.XtraForm

#Region "COMPROBACION LAUNCHER"

#End Region

#Region "Descargas paralelas"
    Private Sub BackgroundWorker4_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker4.DoWork 'COMPROBA VERSION LAUNCHER Y JSONs
        If AppHelpers.IsOnline = True Then
            Try
                ' DecryptText turns the stored MMjson1 value into the URL to fetch. Any decrypt or
                ' download exception is swallowed here, so MMjsonCache keeps whatever it held and
                ' the marker test below decides what happens next.
                Me.MMjsonCache = AppHelpers.DownloadText(AppHelpers.DecryptText(Me.MMjson1))
            Catch
            End Try
            ' Appending String.Empty turns a Nothing cache into an empty string, so Contains can
            ' run without throwing. The marker test is the same one that
            ' BackgroundWorker4_RunWorkerCompleted repeats later to choose its error message.
            If (Me.MMjsonCache & String.Empty).Contains(StringResolver.GetString(1216401808)) = False Then
                Try
                    Me.MMjsonCache = AppHelpers.DownloadText(AppHelpers.DecryptText(Me.MMjson2))
                Catch
                End Try
                If (Me.MMjsonCache & String.Empty).Contains(StringResolver.GetString(1216401808)) = False Then
                    ' Leaving here skips the field copies, the administrator caption and the file
                    ' cleanup below. The completed handler then finds the cache empty or missing
                    ' the marker and shows its error box.
                    Exit Sub
                End If
            End If
            ' Selecciona la url 1 como principal, si contiene json permite continuar, si no, prueba la segunda, si esta contiene permite continuar, si no, fuera
            Dim jsonMM As ViewModelFactory.RensaVelJson = JsonConvert.DeserializeObject(Of ViewModelFactory.RensaVelJson)(Me.MMjsonCache)
            ' MMversion must be in System.Version form, for example "1.4.2", because
            ' BackgroundWorker4_RunWorkerCompleted passes it to New Version.
            Me.MMversion = jsonMM.version
            Me.MMtipo = jsonMM.tipo
            ' These links are read later by other workers. LaunchersJson1 and LaunchersJson2 in
            ' particular feed BackgroundLauncherJson_DoWork, which does nothing if LaunchersJson1
            ' is Nothing or empty.
            ForgeJsonLink1 = jsonMM.forgejson1
            ForgeJsonLink2 = jsonMM.forgejson2
            LaunchersJson1 = jsonMM.launchersJson1
            LaunchersJson2 = jsonMM.launchersJson2
            VersionesOptifine = jsonMM.optifinejson
            ' Each entry overwrites the same three fields, so with several entries the last one
            ' wins. With an empty array the earlier values stay. The dll and updater loops below
            ' follow the same rule.
            For Each actualizacion In jsonMM.actualizacion
                MMsha1 = actualizacion.sha1
                MMlink1 = actualizacion.link1
                MMlink2 = actualizacion.link2
            Next actualizacion
            For Each dll In jsonMM.dll
                DllSha1 = dll.sha1
                DllLink1 = dll.link1
                DllLink2 = dll.link2
            Next dll
            For Each updater In jsonMM.updater
                UpdaterVersion = updater.version
                UpdaterSha1 = updater.sha1
                UpdaterLink1 = updater.link1
                UpdaterLink2 = updater.link2
            Next updater
        Else
            ' Offline there is nothing to check, so forced reinstall is cleared and both launcher
            ' update buttons are enabled again. The buttons are the toolbar one and the one on
            ' FormAjustes. DoWork runs on a pool thread, so each change is marshalled to its
            ' control's UI thread.
            ForceLaunchers = False
            BarManager1.Form.BeginInvoke(New MethodInvoker(Sub() ToolStripButton4.Enabled = True))
            AppHelpers.InvokeOnControl(FormAjustes.BotonActualizarLauncher, Sub() FormAjustes.BotonActualizarLauncher.Enabled = True)
        End If
        Try
            ' Setting the principal policy makes Thread.CurrentPrincipal a WindowsPrincipal, which
            ' the DirectCast needs. If any step throws, the status caption is simply left as it
            ' was.
            AppDomain.CurrentDomain.SetPrincipalPolicy(PrincipalPolicy.WindowsPrincipal)
            Dim principal As WindowsPrincipal = DirectCast(Thread.CurrentPrincipal, WindowsPrincipal)
            If (principal.IsInRole(WindowsBuiltInRole.Administrator)) Then
                BarManager1.Form.BeginInvoke(New MethodInvoker(Sub() ToolStripStatusLabel4.Caption = StringResolver.GetString(1216410000)))
            Else
                BarManager1.Form.BeginInvoke(New MethodInvoker(Sub() ToolStripStatusLabel4.Caption = Nothing))
            End If
        Catch
        End Try

        'BORRA EL FICHERO CMD ANTIGUO EN EL DIMS
        Try
            ' Cleanup runs inside one Try block. If anything fails, such as a missing subfolder or
            ' a locked file, the remaining deletions are skipped silently. It removes one named
            ' file, then every file with either of two extensions.
            Dim cmdfile As String = UbicacionActualApp & StringResolver.GetString(1216398306)
            If My.Computer.FileSystem.FileExists(cmdfile) Then
                System.IO.File.Delete(cmdfile)
            End If
            ' Lista los archivos en el folder raíz:
            Dim archivo As String
            ' Directory.GetFiles is not recursive, so only files directly in the application
            ' folder are examined here. The second loop does the same for one subfolder.
            For Each archivo In System.IO.Directory.GetFiles(UbicacionActualApp)
                If Path.GetExtension(archivo) = StringResolver.GetString(1216398082) OrElse Path.GetExtension(archivo) = StringResolver.GetString(1216398111) Then
                    System.IO.File.Delete(archivo)
                End If
            Next archivo

            Dim archivo2 As String
            For Each archivo2 In System.IO.Directory.GetFiles(UbicacionActualApp & StringResolver.GetString(1216398119))
                If Path.GetExtension(archivo2) = StringResolver.GetString(1216398082) OrElse Path.GetExtension(archivo2) = StringResolver.GetString(1216398111) Then
                    System.IO.File.Delete(archivo2)
                End If
            Next archivo2
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Runs on the UI thread after DoWork. It chooses exactly one outcome: an offline warning, a
    ''' configuration error, a self-update that ends the process, or a launcher check. After that it
    ''' handles the changelog and the toolbar button.
    ''' </summary>
    Private Sub BackgroundWorker4_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker4.RunWorkerCompleted
        If AppHelpers.IsOnline = False Then
            AppHelpers.ShowMessageBox(StringResolver.GetString(1216398132), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' In Visual Basic, comparing a string with = Nothing is true for both Nothing and "",
            ' so an empty download also takes this error path.
            If MMjsonCache = Nothing Then
                AppHelpers.ShowMessageBox(StringResolver.GetString(1216397975), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                If MMjsonCache.Contains(StringResolver.GetString(1216401808)) = False Then
                    AppHelpers.ShowMessageBox(StringResolver.GetString(1216397975), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    ' Example: a remote "2.1.0" against a local "2.0.5" compares as greater, so an
                    ' update follows. Equal versions, or a newer local one, go on to the launcher
                    ' check instead.
                    If New Version(Me.MMversion) > New Version(VersionActual) Then
                        ' MMtipo picks the update method: one value opens FormUpdater modally,
                        ' another opens MMlink1 through the shell. End then stops the process
                        ' after Close. Any other value does neither, and the launcher check is not
                        ' started either.
                        If Me.MMtipo = StringResolver.GetString(1216398074) Then
                            FormUpdater.ShowDialog()
                            Me.Close()
                            End
                        ElseIf Me.MMtipo = StringResolver.GetString(1216397837) Then
                            Process.Start(Me.MMlink1)
                            Me.Close()
                            End
                        End If
                    Else
                        ' When the launcher worker is still running from an earlier pass it gets a
                        ' cancel request. It is only started afresh when idle.
                        If Me.BackgroundLauncherJson.IsBusy Then
                            Me.BackgroundLauncherJson.CancelAsync()
                        Else
                            Me.BackgroundLauncherJson.RunWorkerAsync()
                        End If
                    End If
                End If
            End If
        End If
        Try
            ' When this file is present, the changelog dialog is shown once. The file is deleted
            ' first, so later starts skip the dialog. ShowDialog blocks, so ToolStripButton5 is
            ' enabled only after the dialog closes.
            If My.Computer.FileSystem.FileExists(UbicacionActualApp & StringResolver.GetString(1216397848)) Then
                System.IO.File.Delete(UbicacionActualApp & StringResolver.GetString(1216397848))
                FormChangelog.ShowDialog()
            End If
            BarManager1.Form.BeginInvoke(New MethodInvoker(Sub() ToolStripButton5.Enabled = True))
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills LauncherList with the link1 URLs of the launchers that need downloading, using the
    ''' links set by BackgroundWorker4_DoWork. The local version variable selects the source: 1
    ''' means the first URL, 2 the second, and 3 that neither is usable.
    ''' </summary>
    Private Sub BackgroundLauncherJson_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundLauncherJson.DoWork 'COMPRUEBA LOS JSONs DE LOS LAUNCHERS

        Dim forceCheck As Boolean = True

        ' The list is cleared up front, so every early exit leaves it empty.
        ' BackgroundLauncherJson_RunWorkerCompleted treats an empty list as nothing to download.
        LauncherList.Clear()
        Dim itemLauncher As ViewModelFactory.Launcher
        Dim version As Integer = 1
        Dim jsonLauncher As String = Nothing

        'SECCION DE COMPROBACION DE LA LISTA DE LAUNCHERS
        If (Not LaunchersJson1 = Nothing) Then

            'SECCION PARA DETERMINAR SI DESCARGA DE LA URL 1 O URL 2
            Try
                ' A response counts as valid only if it contains the first launcher's name string,
                ' the same value matched in the Select Case below.
                jsonLauncher = AppHelpers.DownloadText(LaunchersJson1)

                If jsonLauncher.Contains(StringResolver.GetString(1216400765)) = False Then
                    version = 2
                End If
            Catch
                ' An exception, including Contains on a Nothing response, also moves on to the
                ' second URL.
                version = 2
            End Try

            Try
                If version = 2 Then
                    jsonLauncher = AppHelpers.DownloadText(LaunchersJson2)

                    If jsonLauncher.Contains(StringResolver.GetString(1216400765)) = False Then
                        version = 3
                    End If
                End If
            Catch
                version = 3
            End Try

            If version = 3 Then
                ' Neither source gave a usable list, so the method returns with LauncherList
                ' empty.
                Exit Sub
            End If
            Dim deserializeLauncherJson As ViewModelFactory.LauncherJson = JsonConvert.DeserializeObject(Of ViewModelFactory.LauncherJson)(jsonLauncher)

            ' Each entry fills the field group that matches its name. Unknown names are ignored,
            ' and a launcher absent from the JSON keeps its earlier field values.
            For Each itemLauncher In deserializeLauncherJson.launchers
                Select Case itemLauncher.nombre
                    Case StringResolver.GetString(1216400765)
                        PremiumNuevo_exe_version = itemLauncher.version
                        PremiumNuevo_exe_sha1 = itemLauncher.sha1
                        PremiumNuevo_exe_link1 = itemLauncher.link1
                        PremiumNuevo_exe_link2 = itemLauncher.link2
                    Case StringResolver.GetString(1216400558)
                        SK_exe_version = itemLauncher.version
                        SK_exe_sha1 = itemLauncher.sha1
                        SK_exe_link1 = itemLauncher.link1
                        SK_exe_link2 = itemLauncher.link2
                    Case StringResolver.GetString(1216400583)
                        SK_jar_version = itemLauncher.version
                        SK_jar_sha1 = itemLauncher.sha1
                        SK_jar_link1 = itemLauncher.link1
                        SK_jar_link2 = itemLauncher.link2
                    Case StringResolver.GetString(1216400636)
                        Extreme_exe_version = itemLauncher.version
                        Extreme_exe_sha1 = itemLauncher.sha1
                        Extreme_exe_link1 = itemLauncher.link1
                        Extreme_exe_link2 = itemLauncher.link2
                End Select
            Next

            ' Forced mode queues all four launchers without any version or hash check, then
            ' returns before the per-launcher tests.
            If ForceLaunchers = forceCheck Then
                LauncherList.Add(PremiumNuevo_exe_link1)
                LauncherList.Add(SK_exe_link1)
                LauncherList.Add(SK_jar_link1)
                LauncherList.Add(Extreme_exe_link1)
                Exit Sub
            End If

            'Determina si el Launchar principal debe ser actualizado o no
            Dim RutaPremiumNuevo As String = RutaLanzadores & StringResolver.GetString(1216400514)
            ' A separate text file holds the installed version, while a differently named file is
            ' hashed. A launcher is queued when the version file is missing, when the remote
            ' version is newer, or when the hash differs. For example, remote "3.2" against local
            ' "3.1" queues it; equal versions fall through to the hash test.
            If My.Computer.FileSystem.FileExists(RutaPremiumNuevo) Then
                If New Version(PremiumNuevo_exe_version) > New Version(AppHelpers.ReadFileText(RutaPremiumNuevo)) Then
                    LauncherList.Add(PremiumNuevo_exe_link1)
                Else
                    ' Only this launcher skips the hash test when no sha1 is published. The other
                    ' three compare even against an empty value. String.Equals is ordinal and
                    ' case-sensitive, so the published hash must match the exact text
                    ' ComputeDefaultFileHash returns.
                    If (Not PremiumNuevo_exe_sha1 = Nothing) Then
                        Dim NuevoSha1 As Boolean = AppHelpers.ComputeDefaultFileHash(RutaLanzadores & StringResolver.GetString(1216400765)).Equals(PremiumNuevo_exe_sha1)
                        If NuevoSha1 = False Then
                            LauncherList.Add(PremiumNuevo_exe_link1)
                        End If
                    End If
                End If
            Else
                LauncherList.Add(PremiumNuevo_exe_link1)
            End If

            'Determina si el Launchar del servidor  debe ser actualizado o no
            Dim RutaSK_exe As String = RutaLanzadores & StringResolver.GetString(1216400565)
            ' Same three-way rule for this launcher: a missing version file, a newer remote
            ' version, or a hash mismatch queues SK_exe_link1.
            If My.Computer.FileSystem.FileExists(RutaSK_exe) Then
                If New Version(SK_exe_version) > New Version(AppHelpers.ReadFileText(RutaSK_exe)) Then
                    LauncherList.Add(SK_exe_link1)
                Else
                    Dim ShaSkExe As Boolean = AppHelpers.ComputeDefaultFileHash(RutaLanzadores & StringResolver.GetString(1216400558)).Equals(SK_exe_sha1)
                    If ShaSkExe = False Then
                        LauncherList.Add(SK_exe_link1)
                    End If
                End If
            Else
                LauncherList.Add(SK_exe_link1)
            End If

            'Determina si el Launchar del servidor jar debe ser actualizado o no
            Dim RutaSK_jar As String = RutaLanzadores & StringResolver.GetString(1216400618)
            ' Same rule for this launcher, using its own version file and hashed file.
            If My.Computer.FileSystem.FileExists(RutaSK_jar) Then
                If New Version(SK_jar_version) > New Version(AppHelpers.ReadFileText(RutaSK_jar)) Then
                    LauncherList.Add(SK_jar_link1)
                Else
                    Dim ShaSkJar As Boolean = AppHelpers.ComputeDefaultFileHash(RutaLanzadores & StringResolver.GetString(1216400583)).Equals(SK_jar_sha1)
                    If ShaSkJar = False Then
                        LauncherList.Add(SK_jar_link1)
                    End If
                End If
            Else
                LauncherList.Add(SK_jar_link1)
            End If

            'Determina si el Launchar de extreme debe ser actualizado o no
            Dim RutaExtreme As String = RutaLanzadores & StringResolver.GetString(1216400386)
            ' Same rule for the last launcher. New Version throws on a malformed version text, and
            ' that ends DoWork early with the list only partly filled.
            If My.Computer.FileSystem.FileExists(RutaExtreme) Then
                If New Version(Extreme_exe_version) > New Version(AppHelpers.ReadFileText(RutaExtreme)) Then
                    LauncherList.Add(Extreme_exe_link1)

                Else
                    Dim ShaExtremeExe As Boolean = AppHelpers.ComputeDefaultFileHash(RutaLanzadores & StringResolver.GetString(1216400636)).Equals(Extreme_exe_sha1)
                    If ShaExtremeExe = False Then
                        LauncherList.Add(Extreme_exe_link1)
                    End If
                End If
            Else
                LauncherList.Add(Extreme_exe_link1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs on the UI thread. A non-empty list shows the progress caption and bar items, then loads
    ''' the downloader with one file per URL and starts it into RutaLanzadores.
    ''' </summary>
    Private Sub BackgroundLauncherJson_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundLauncherJson.RunWorkerCompleted
        Try
            If Not LauncherList.Count = 0 Then
                BarManager1.Form.BeginInvoke(New MethodInvoker(Sub() BarStaticItem2.Caption = StringResolver.GetString(1216411784)))
                BarManager1.Form.BeginInvoke(New MethodInvoker(Sub() BarStaticItem2.Visibility = BarItemVisibility.Always))
                BarManager1.Form.BeginInvoke(New MethodInvoker(Sub() BarEditItem1.Visibility = BarItemVisibility.Always))
                ' LauncherIntento is set back to 1 each time a new batch is started.
                LauncherIntento = 1
                With Me.Downloader
                    ' Files is cleared first, so entries from an earlier batch are not downloaded
                    ' again together with this one.
                    .Files.Clear()
                    .LocalDirectory = RutaLanzadores
                    For Each ficheros In LauncherList
                        .Files.Add(New FileDownloaderPRO.DownloadFile(ficheros))
                    Next
                    .Start()
                End With
            Else
                ' Nothing to download (or no list could be had): the update buttons come back.
                ForceLaunchers = False
                BarManager1.Form.BeginInvoke(New MethodInvoker(Sub() ToolStripButton4.Enabled = True))
                AppHelpers.InvokeOnControl(FormAjustes.BotonActualizarLauncher, Sub() FormAjustes.BotonActualizarLauncher.Enabled = True)
            End If
        Catch ex As Exception
            ' Setup errors, such as an invalid URL passed to DownloadFile, are shown in a message
            ' box rather than thrown from the event handler.
            AppHelpers.ShowMessageBox(ex.Message, StringResolver.GetString(1216397881), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the selected instance in the header: its title, image and name. It then reads that
    ''' instance's JSON file and displays its last-played value.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Try
            ' This switches off cross-thread call checks for every control in the process, not
            ' only the ones touched here.
            Control.CheckForIllegalCrossThreadCalls = False
            Dim URLinsta As String = InstanciaSelec & StringResolver.GetString(1216413031)
            BarManager1.Form.BeginInvoke(New MethodInvoker(Sub() ContextTitulo.Caption = ControlEtiquetaSelec.Text))
            AppHelpers.InvokeOnControl(SeleccionImagen, Sub() SeleccionImagen.Image = AppHelpers.LoadImageFile(CStr(ControlImagenSelec.Tag)))
            AppHelpers.InvokeOnControl(SeleccionImagen, Sub() SeleccionImagen.Visible = True)
            AppHelpers.InvokeOnControl(SeleccionNombre, Sub() SeleccionNombre.Text = ControlEtiquetaSelec.Text)
            AppHelpers.InvokeOnControl(PictureDeluxe, Sub() PictureDeluxe.Visible = False)
            ' The date caption is cleared first. If reading or parsing below fails and is
            ' swallowed, no value from the previously selected instance stays on screen.
            BarManager1.Form.BeginInvoke(New MethodInvoker(Sub() BarStaticFecha.Caption = Nothing))
            ' URLinsta is a local path built from InstanciaSelec and read from disk, not
            ' downloaded. The created, played and developer values are kept in form fields for
            ' other code.
            Dim deserializeListaInstancia As ViewModelFactory.DatosInstancia = JsonConvert.DeserializeObject(Of ViewModelFactory.DatosInstancia)(AppHelpers.ReadFileText(URLinsta))
            InstaCreado = deserializeListaInstancia.creado
            InstaJugado = deserializeListaInstancia.jugado
            InstaDev = deserializeListaInstancia.developer
            BarManager1.Form.BeginInvoke(New MethodInvoker(Sub() BarStaticFecha.Caption = StringResolver.GetString(1216410020) & InstaJugado))
        Catch
        End Try
    End Sub
#End Region
#Region "COMPRUEBA JSON DE PACK"
    ''' <summary>
    ''' Resets all pack state, then checks whether the pack folder has its name file. If so, it
    ''' reads the name and the local version, downloads the update JSON named after the pack from
    ''' JsonIndividual, and takes the details of the advertised version. Any failure is recorded in
    ''' MsgError rather than thrown.
    ''' </summary>
    Private Sub BackgroundPlay_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundPlay.DoWork

        Me.MsgError = Nothing
        ' The image control is found by name in the scroll panel: "b_p" followed by ModpackPlay,
        ' so pack "7" looks up "b_p7". Its image is reset to the placeholder at once.
        ControlImagenSelec = XtraScrollableControl1.Controls("b_p" & ModpackPlay)
        AppHelpers.InvokeOnControl(ControlImagenSelec, Sub() ControlImagenSelec.Image = ImageResources.AppSinImagen)
        Dim rutaPacks As String = UbicacionActualApp & StringResolver.GetString(1216401877) & ModpackPlay
        ' Everything is reset first, so a missing name file or a failed download leaves these
        ' fields Nothing instead of the previous pack's values.
        Me.PackNombre = Nothing
        Me.PackVersion = Nothing
        Me.PackCambios = Nothing
        Me.VersionActualPack = Nothing
        PackNombreJson = Nothing
        Me.JsonLeidoUpdater = Nothing
        Dim rutaPackJson As String = rutaPacks & StringResolver.GetString(1216397705)

        If My.Computer.FileSystem.FileExists(rutaPackJson) Then
            Try
                Me.PackNombreJson = AppHelpers.ReadFileText(rutaPackJson)
                Me.VersionActualPack = AppHelpers.ReadFileText(rutaPacks & StringResolver.GetString(1216397728))
                'SE DESCARGA EL JSON DE UPDATE DEL PACK
                If (Not Me.PackNombreJson = Nothing) Then
                    Me.JsonLeidoUpdater = AppHelpers.DownloadText(JsonIndividual & PackNombreJson)
                    If (Not Me.JsonLeidoUpdater = Nothing) Then
                        ' A response equal to one specific resolved string is treated as carrying
                        ' no update data and is not parsed.
                        If Not Me.JsonLeidoUpdater = StringResolver.GetString(1216397776) Then
                            Dim deserializeupdatejson As ViewModelFactory.UpdateModpack = JsonConvert.DeserializeObject(Of ViewModelFactory.UpdateModpack)(Me.JsonLeidoUpdater)
                            Me.PackNombre = deserializeupdatejson.modpack
                            Me.PackVersion = deserializeupdatejson.version
                            For Each versiones In deserializeupdatejson.versiones
                                ' Only entries whose version equals the top-level version are
                                ' used, and the last such entry wins. Their links go into shared
                                ' AppHelpers properties. If none matches, those properties keep
                                ' their old values and PackCambios stays Nothing.
                                If versiones.version = Me.PackVersion Then
                                    AppHelpers.ActivationKey = versiones.link1
                                    AppHelpers.ProductName = versiones.link2
                                    AppHelpers.ProductVersion = versiones.Up1
                                    AppHelpers.ProductId = versiones.Up2
                                    ' Replace swaps every occurrence of one resolved token in the
                                    ' change text for another before it is stored.
                                    Me.PackCambios = Replace(versiones.texto, StringResolver.GetString(1216397804), StringResolver.GetString(1216397799))
                                End If
                            Next versiones
                        End If
                    End If
                End If
            Catch ex As Exception
                ' MsgError was cleared at the start, so it is non-empty only when this pass
                ' failed. It then holds a resolved prefix followed by the exception message.
                Me.MsgError = StringResolver.GetString(1216397822) & ex.Message
            End Try
        End If
    End Sub
#End Region
End Class
