Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class FormAjustes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Handles license activation and recovery on the settings form, plus launcher upkeep, system
    ''' info and closing checks. Each key button rejects placeholder or empty text, starts its
    ''' cooldown timer and, when Form1.BackgroundWorker3 is idle, disables both key inputs and
    ''' passes the key to a background worker through LicenciaUsuario. The worker queries the
    ''' license service, writes the returned fields into the Form1.DatosInfo file and sets shared
    ''' Form1 state such as iconoInstancia, which Form1's play handler reads before allowing
    ''' instance numbers above 20. The matching completion handler reports the resulting status code
    ''' and re-enables the inputs. On close, unsaved launcher settings are offered for saving.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' The box shows the placeholder text when it is empty, so the placeholder and an empty or
        ' Nothing value are both rejected as keys.
        If TextBoxActivar.Text <> "Key de activación" AndAlso TextBoxActivar.Text <> Nothing Then
            If Timer1.Enabled = True Then
                AppHelpers.ShowMessageBox("Por favor espere un momento para poder usar este botón nuevamente", "RensaVel - Advertencia", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' Timer1 works as a cooldown. It starts here, before the BackgroundWorker3 check,
                ' and its Tick handler stops it, so another press within one interval only shows
                ' the wait notice.
                Timer1.Start()
                ' Activation only starts while Form1.BackgroundWorker3 is idle. Otherwise the user
                ' is told to wait, but the cooldown has already started.
                If Form1.BackgroundWorker3.IsBusy <> True Then
                    AppHelpers.InvokeOnControl(SimpleButton1, Sub() SimpleButton1.Enabled = False)
                    AppHelpers.InvokeOnControl(TextBoxActivar, Sub() TextBoxActivar.Enabled = False)
                    ' LicenciaUsuario passes the key to the worker, and BackgroundWorker2 reads
                    ' the same field. Both buttons are disabled here, so neither can replace the
                    ' key during a request.
                    LicenciaUsuario = TextBoxActivar.Text
                    AppHelpers.InvokeOnControl(TextEditRegistrar, Sub() TextEditRegistrar.Enabled = False)
                    AppHelpers.InvokeOnControl(SimpleButton2, Sub() SimpleButton2.Enabled = False)
                    If BackgroundWorker1.IsBusy Then
                        BackgroundWorker1.CancelAsync()
                    End If
                    BackgroundWorker1.RunWorkerAsync()
                Else
                    AppHelpers.ShowMessageBox("Por favor espere un momento para poder realizar otro proceso", "RensaVel - Advertencia", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Else
            AppHelpers.ShowMessageBox("No puede activar su licencia con ese mensaje", "RensaVel - Advertencia", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Without a network no request is made. The form falls back to the limited state
            ' (Total 20, iconoInstancia False), and MsgCodeActivar keeps whatever value it had
            ' before.
            If AppHelpers.CheckNetworkAvailable() Then
                MsgCodeActivar = Nothing
                Dim Ahora As Date = Now()

                ' The local user file is loaded as a JObject so single code keys can be replaced
                ' in place and written back with all other keys kept.
                Dim DatosUsuario = TryCast(JsonConvert.DeserializeObject(AppHelpers.ReadFileText(Form1.DatosInfo)), JObject)
                ' The request sends the key and the machine name. GetResult blocks this worker
                ' thread, not the UI thread, until the reply arrives.
                Dim DatosUsuario2 As String = AppHelpers.RequestValueAsync("serverZalleTec/API/Licencias/Mostrar.php", LicenciaUsuario, Environ("COMPUTERNAME"), "51210").GetAwaiter().GetResult()
                Dim estado = JObject.Parse(DatosUsuario2)
                ' The reply's estado field picks the outcome. Only Activada changes stored data.
                ' Each other known state just becomes the status code, and an unknown one becomes
                ' Error. A missing field or unparsable reply throws, and the outer Catch swallows
                ' it.
                Select Case estado("estado").Value(Of String)()
                    Case "Activada"
                        Form1.code1 = estado("usuario")("licencia").Value(Of String)()
                        Form1.code2 = estado("usuario")("nombre").Value(Of String)()
                        Form1.code3 = estado("usuario")("ultimoingreso").Value(Of String)()
                        Form1.code4 = estado("usuario")("proximopago").Value(Of String)()
                        Form1.code5 = estado("usuario")("avatar").Value(Of String)()
                        ' code1 is stored as returned, while code2 to code5 and code7, the
                        ' activation time, go through EncryptText first. Each SelectToken expects
                        ' the key to already exist in the file.
                        DatosUsuario.SelectToken("code1").Replace(Form1.code1)
                        DatosUsuario.SelectToken("code2").Replace(AppHelpers.EncryptText(Form1.code2))
                        DatosUsuario.SelectToken("code3").Replace(AppHelpers.EncryptText(Form1.code3))
                        DatosUsuario.SelectToken("code4").Replace(AppHelpers.EncryptText(Form1.code4))
                        DatosUsuario.SelectToken("code5").Replace(AppHelpers.EncryptText(Form1.code5))
                        DatosUsuario.SelectToken("code7").Replace(AppHelpers.EncryptText(Ahora.ToString))
                        AppHelpers.WriteTextFile(Form1.DatosInfo, DatosUsuario.ToString)
                        ' Activation writes this cookie file, and the reactivation paths in
                        ' BackgroundWorker2_DoWork delete it.
                        AppHelpers.WriteTextFile(Form1.DatosCookie, "Session1")
                        MsgCodeActivar = "Activada"
                        ' These shared Form1 values set the full-access state. With iconoInstancia
                        ' True, Form1's play handler launches instance numbers above 20 instead of
                        ' stopping with a notice.
                        Form1.Total = 40
                        Form1.iconoInstancia = True
                        Form1.MsgActivacionImagen = ImageResources.shield
                        Form1.MsgActivacion = "Activa"
                        AppHelpers.InvokeOnControl(PictureLicenciaStatus, Sub() PictureLicenciaStatus.ImageOptions.Image = Form1.MsgActivacionImagen)
                        AppHelpers.InvokeOnControl(PictureLicenciaStatus, Sub() PictureLicenciaStatus.Text = Form1.MsgActivacion)
                        AppHelpers.InvokeOnControl(LabelControl30, Sub() LabelControl30.Text = "Ultimo inicio: " & Form1.code3)
                        AppHelpers.InvokeOnControl(LabelControl31, Sub() LabelControl31.Text = "Activa hasta : " & Form1.code4)
                        AppHelpers.InvokeOnControl(LabelControl29, Sub() LabelControl29.Text = Form1.code2)
                        ' With no avatar URL, or the server's placeholder text, the bundled image
                        ' is used. Otherwise the image is downloaded from the URL synchronously on
                        ' this worker thread.
                        If Form1.code5 = Nothing Or Form1.code5 = "Imagen no disponible" Then
                            AppHelpers.InvokeOnControl(PictureIconUser, Sub() PictureIconUser.Image = ImageResources.man__1_)
                        Else
                            AppHelpers.InvokeOnControl(PictureIconUser, Sub() PictureIconUser.Image = Image.FromStream(Net.WebRequest.Create(Form1.code5).GetResponse().GetResponseStream()))
                        End If
                    Case "Suspendida"
                        MsgCodeActivar = "Suspendida"
                    Case "Expirada"
                        MsgCodeActivar = "Expirada"
                    Case "Desactivada"
                        MsgCodeActivar = "Desactivada"
                    Case "Inexistente"
                        MsgCodeActivar = "Inexistente"
                    Case Else
                        MsgCodeActivar = "Error"
                End Select
            Else
                Form1.Total = 20
                Form1.iconoInstancia = False
                Form1.MsgActivacionImagen = ImageResources.database_x
                Form1.MsgActivacion = "Inactiva"
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Runs after DoWork ends. ShowStatusMessage gets the code DoWork left: Nothing if a
        ' failure came after the reset, or the earlier value when offline.
        AppHelpers.ShowStatusMessage(MsgCodeActivar)
        AppHelpers.InvokeOnControl(SimpleButton1, Sub() SimpleButton1.Enabled = True)
        AppHelpers.InvokeOnControl(TextBoxActivar, Sub() TextBoxActivar.Enabled = True)
        ' The key field is emptied, not reset to the placeholder. The placeholder only returns on
        ' the next Leave.
        AppHelpers.InvokeOnControl(TextBoxActivar, Sub() TextBoxActivar.Text = Nothing)
        AppHelpers.InvokeOnControl(TextEditRegistrar, Sub() TextEditRegistrar.Enabled = True)
        AppHelpers.InvokeOnControl(SimpleButton2, Sub() SimpleButton2.Enabled = True)
    End Sub

    ''' <summary>
    ''' Ends the activation cooldown started in SimpleButton1_Click, so the button accepts presses
    ''' again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Click and Leave together handle the placeholder text. Clicking clears the placeholder, and
    ''' leaving an empty box restores it. Both key boxes use the same text.
    ''' </summary>
    Private Sub TextBox1_Click(sender As Object, e As EventArgs) Handles TextBoxActivar.Click
        If TextBoxActivar.Text = "Key de activación" Then
            AppHelpers.InvokeOnControl(TextBoxActivar, Sub() TextBoxActivar.Text = Nothing)
        End If
    End Sub

    Private Sub TextEdit1_Click(sender As Object, e As EventArgs) Handles TextEditRegistrar.Click
        If TextEditRegistrar.Text = "Key de activación" Then
            AppHelpers.InvokeOnControl(TextEditRegistrar, Sub() TextEditRegistrar.Text = Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Restores the placeholder that SimpleButton1_Click treats as no key.
    ''' </summary>
    Private Sub TextBox1_Leave(sender As Object, e As EventArgs) Handles TextBoxActivar.Leave
        If TextBoxActivar.Text = Nothing Then
            TextBoxActivar.Text = "Key de activación"
        End If
    End Sub

    Private Sub TextEdit1_Leave(sender As Object, e As EventArgs) Handles TextEditRegistrar.Leave
        If TextEditRegistrar.Text = Nothing Then
            TextEditRegistrar.Text = "Key de activación"
        End If
    End Sub

    ''' <summary>
    ''' Follows SimpleButton1_Click with Timer2 and BackgroundWorker2. Here, though, MsgCodeReactiva
    ''' is reset at the click, and a busy BackgroundWorker3 gives no notice beyond the started
    ''' cooldown.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        If TextEditRegistrar.Text <> "Key de activación" AndAlso TextEditRegistrar.Text <> Nothing Then
            If Timer2.Enabled = True Then
                AppHelpers.ShowMessageBox("Por favor espere un momento para poder usar este botón nuevamente", "RensaVel - Advertencia", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Timer2.Start()
                If Form1.BackgroundWorker3.IsBusy <> True Then
                    MsgCodeReactiva = Nothing
                    AppHelpers.InvokeOnControl(SimpleButton1, Sub() SimpleButton1.Enabled = False)
                    AppHelpers.InvokeOnControl(TextBoxActivar, Sub() TextBoxActivar.Enabled = False)
                    LicenciaUsuario = TextEditRegistrar.Text
                    AppHelpers.InvokeOnControl(TextEditRegistrar, Sub() TextEditRegistrar.Enabled = False)
                    AppHelpers.InvokeOnControl(SimpleButton2, Sub() SimpleButton2.Enabled = False)
                    If BackgroundWorker2.IsBusy Then
                        BackgroundWorker2.CancelAsync()
                    End If
                    BackgroundWorker2.RunWorkerAsync()
                End If
            End If
        Else
            AppHelpers.ShowMessageBox("No puede activar su licencia con ese mensaje", "RensaVel - Advertencia", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub BackgroundWorker2_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Try
            If AppHelpers.CheckNetworkAvailable() Then
                MsgCodeReactiva = Nothing
                Dim Ahora As Date = Now()

                Dim DatosUsuario = TryCast(JsonConvert.DeserializeObject(AppHelpers.ReadFileText(Form1.DatosInfo)), JObject)
                Dim DatosUsuario2 As String = AppHelpers.RequestValueAsync("serverZalleTec/API/Licencias/Reactivar.php", LicenciaUsuario, Environ("COMPUTERNAME"), "51210").GetAwaiter().GetResult()
                Dim estado = JObject.Parse(DatosUsuario2)
                ' Reactivada and Desactivada take the same steps and differ only in the status
                ' code. Both call Form1.Variables1 and then store Form1's code fields, so the file
                ' gets whatever those fields hold after that call.
                Select Case estado("estado").Value(Of String)()
                    Case "Suspendida"
                        MsgCodeReactiva = "Suspendida"
                    Case "Reactivada"
                        Form1.Variables1()
                        DatosUsuario.SelectToken("code1").Replace(Form1.code1)
                        DatosUsuario.SelectToken("code2").Replace(AppHelpers.EncryptText(Form1.code2))
                        DatosUsuario.SelectToken("code3").Replace(AppHelpers.EncryptText(Form1.code3))
                        DatosUsuario.SelectToken("code4").Replace(AppHelpers.EncryptText(Form1.code4))
                        DatosUsuario.SelectToken("code5").Replace(AppHelpers.EncryptText(Form1.code5))
                        DatosUsuario.SelectToken("code7").Replace(AppHelpers.EncryptText(Ahora.ToString))
                        AppHelpers.WriteTextFile(Form1.DatosInfo, DatosUsuario.ToString)
                        ' Unlike activation, the cookie file is removed. The state set below stays
                        ' limited (Total 20, iconoInstancia False) and carries the Recuperada
                        ' label. The avatar is always the bundled image.
                        If My.Computer.FileSystem.FileExists(Form1.DatosCookie) = True Then
                            System.IO.File.Delete(Form1.DatosCookie)
                        End If
                        MsgCodeReactiva = "Reactivada"
                        Form1.Total = 20
                        Form1.iconoInstancia = False
                        Form1.MsgActivacionImagen = ImageResources.shield_lock
                        Form1.MsgActivacion = "Recuperada"
                        AppHelpers.InvokeOnControl(PictureLicenciaStatus, Sub() PictureLicenciaStatus.ImageOptions.Image = Form1.MsgActivacionImagen)
                        AppHelpers.InvokeOnControl(PictureLicenciaStatus, Sub() PictureLicenciaStatus.Text = Form1.MsgActivacion)
                        AppHelpers.InvokeOnControl(LabelControl30, Sub() LabelControl30.Text = "Ultimo inicio: " & Form1.code3)
                        AppHelpers.InvokeOnControl(LabelControl31, Sub() LabelControl31.Text = "Activa hasta : " & Form1.code4)
                        AppHelpers.InvokeOnControl(LabelControl29, Sub() LabelControl29.Text = Form1.code2)
                        AppHelpers.InvokeOnControl(PictureIconUser, Sub() PictureIconUser.Image = ImageResources.man__1_)
                    Case "Expirada"
                        MsgCodeReactiva = "Expirada"
                    Case "Desactivada"
                        Form1.Variables1()
                        DatosUsuario.SelectToken("code1").Replace(Form1.code1)
                        DatosUsuario.SelectToken("code2").Replace(AppHelpers.EncryptText(Form1.code2))
                        DatosUsuario.SelectToken("code3").Replace(AppHelpers.EncryptText(Form1.code3))
                        DatosUsuario.SelectToken("code4").Replace(AppHelpers.EncryptText(Form1.code4))
                        DatosUsuario.SelectToken("code5").Replace(AppHelpers.EncryptText(Form1.code5))
                        DatosUsuario.SelectToken("code7").Replace(AppHelpers.EncryptText(Ahora.ToString))
                        AppHelpers.WriteTextFile(Form1.DatosInfo, DatosUsuario.ToString)
                        If My.Computer.FileSystem.FileExists(Form1.DatosCookie) = True Then
                            System.IO.File.Delete(Form1.DatosCookie)
                        End If
                        MsgCodeReactiva = "Desactivada"
                        Form1.Total = 20
                        Form1.iconoInstancia = False
                        Form1.MsgActivacionImagen = ImageResources.shield_lock
                        Form1.MsgActivacion = "Recuperada"
                        AppHelpers.InvokeOnControl(PictureLicenciaStatus, Sub() PictureLicenciaStatus.ImageOptions.Image = Form1.MsgActivacionImagen)
                        AppHelpers.InvokeOnControl(PictureLicenciaStatus, Sub() PictureLicenciaStatus.Text = Form1.MsgActivacion)
                        AppHelpers.InvokeOnControl(LabelControl30, Sub() LabelControl30.Text = "Ultimo inicio: " & Form1.code3)
                        AppHelpers.InvokeOnControl(LabelControl31, Sub() LabelControl31.Text = "Activa hasta : " & Form1.code4)
                        AppHelpers.InvokeOnControl(LabelControl29, Sub() LabelControl29.Text = Form1.code2)
                        AppHelpers.InvokeOnControl(PictureIconUser, Sub() PictureIconUser.Image = ImageResources.man__1_)
                    Case "Inexistente"
                        MsgCodeReactiva = "Inexistente"

                    Case Else
                        MsgCodeReactiva = "Error"
                End Select
            Else
                ' Offline gives the same limited state as in BackgroundWorker1_DoWork.
                ' MsgCodeReactiva stays Nothing, as SimpleButton2_Click set it.
                Form1.Total = 20
                Form1.iconoInstancia = False
                Form1.MsgActivacionImagen = ImageResources.database_x
                Form1.MsgActivacion = "Inactiva"
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' ShowStatusMessage receives Nothing when the worker stopped offline or failed before a state
    ''' was handled.
    ''' </summary>
    Private Sub BackgroundWorker2_RunWorkerCompleted(sender As Object, e As ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        AppHelpers.ShowStatusMessage(MsgCodeReactiva)
        AppHelpers.InvokeOnControl(SimpleButton1, Sub() SimpleButton1.Enabled = True)
        AppHelpers.InvokeOnControl(TextBoxActivar, Sub() TextBoxActivar.Enabled = True)
        AppHelpers.InvokeOnControl(TextEditRegistrar, Sub() TextEditRegistrar.Text = Nothing)
        AppHelpers.InvokeOnControl(TextEditRegistrar, Sub() TextEditRegistrar.Enabled = True)
        AppHelpers.InvokeOnControl(SimpleButton2, Sub() SimpleButton2.Enabled = True)
    End Sub

    ''' <summary>
    ''' Ends the recovery cooldown started in SimpleButton2_Click.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Stop()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        FormPassword.ShowDialog()
    End Sub

    Private Sub BotonActualizarLauncher_Click(sender As Object, e As EventArgs) Handles BotonActualizarLauncher.Click
        ' Form1's ToolStripButton4 is disabled through BeginInvoke on its bar manager's form, so
        ' the change is queued on that form's thread. ForceLaunchers is set before the worker is
        ' started, so it already holds True when the worker runs.
        Form1.BarManager1.Form.BeginInvoke(New MethodInvoker(Sub() Form1.ToolStripButton4.Enabled = False))
        AppHelpers.InvokeOnControl(BotonActualizarLauncher, Sub() BotonActualizarLauncher.Enabled = False)
        Form1.ForceLaunchers = True
        If Form1.BackgroundLauncherJson.IsBusy Then
            AppHelpers.ShowMessageBox("Proceso ya se esta realizando", "RensaVel - Advertencia", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Form1.BackgroundLauncherJson.RunWorkerAsync()
        End If
        ' The form closes whether or not the worker was started. A busy worker only adds a notice.
        Me.Close()

    End Sub

    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        AppHelpers.ShowMessageBox("Esta función aún no esta lista, proximamente.", "RensaVel - Advertencia", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub BotonAñadirLauncher_Click(sender As Object, e As EventArgs) Handles BotonAñadirLauncher.Click
        FormInstalacion.ShowDialog()
    End Sub

    Private Sub BackstageViewTabItem4_ItemPressed(sender As Object, e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles BackstageViewTabItem4.ItemPressed
        Try
            AppHelpers.InvokeOnControl(OsNameBox, Sub() OsNameBox.Text = My.Computer.Info.OSFullName)

            ' OSBits is formatted with a Bits suffix and compared as text. Any other result,
            ' including an unknown value, shows the 86-bit label.
            If String.Format("{0}Bits", JCS.OSVersionInfo.OSBits) = "64Bits" Then
                AppHelpers.InvokeOnControl(OsArchitectureBox, Sub() OsArchitectureBox.Text = "Arquitectura de 64 BITS")
            Else
                AppHelpers.InvokeOnControl(OsArchitectureBox, Sub() OsArchitectureBox.Text = "Arquitectura de 86 BITS")
            End If
            Dim RamMb As Integer
            ' 1073741824 bytes is one GiB, so the shown value is in gigabytes. For example,
            ' 17179869184 bytes gives 16.0. The ULong divided by a Long is a Double, and
            ' Convert.ToInt32 rounds it to the nearest integer, so 15.6 shows as 16.
            Dim divider As Long = 1073741824

            Dim ramamemoria As ULong = My.Computer.Info.TotalPhysicalMemory
            RamMb = Convert.ToInt32(ramamemoria / divider)
            AppHelpers.InvokeOnControl(MemoRam, Sub() MemoRam.Text = Math.Truncate(RamMb))
            AppHelpers.InvokeOnControl(LauncherSelect, Sub() LauncherSelect.Text = Form1.Launcher)
            ' Shows the text RunCommandAndReadError returns. Form1's play handler searches the
            ' same output for a marker before showing its one-time notice.
            AppHelpers.InvokeOnControl(JavaV, Sub() JavaV.Text = AppHelpers.RunCommandAndReadError())
        Catch ex As Exception
            AppHelpers.ShowMessageBox(ex.Message, "RensaVel - Advertencia", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub FormAjustes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only unsaved settings are checked. RevisionDeCambios runs first, and IsLoading True
        ' after it is what leads to the prompts below.
        If LauncherConfig.IsSaved = False Then
            RevisionDeCambios()
            If LauncherConfig.IsLoading = True Then
                ' e.Cancel is never set, so the form closes whatever the answer. Yes only applies
                ' and saves the settings first, and if IsLoading is still True afterwards, a
                ' pending-changes notice appears.
                If AppHelpers.ShowMessageBox("¿Deseas cerrar el menu de ajustes?", "RensaVel - Advertencia", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    LauncherConfig.ApplySettings()
                    LauncherConfig.SaveConfigFile()
                    If LauncherConfig.IsLoading = True Then
                        AppHelpers.ShowMessageBox("Aún tienes cambios pendientes!", "RensaVel - Advertencia", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If
        End If
        ' Presence is reset with an empty string on every close, saved or not.
        AppHelpers.UpdatePresence("")

    End Sub

End Class
