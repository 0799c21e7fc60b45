Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class Form1
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs on a background thread. It loads the saved launcher settings into the form's shared
    ''' fields. Then it either falls back to the grid layout or moves each instance icon and its
    ''' caption to the position saved for it. Any exception is kept in ErrorBgLoad rather than
    ''' raised, so BackgroundLoad_RunWorkerCompleted can report it on the UI thread.
    ''' </summary>
    Private Sub BackgroundLoad_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundLoad.DoWork
        Try
            'LIMPIAMOS VARIABLES**************************************************
            ErrorBgLoad = Nothing
            ' Emptying the slot array first matters. If the settings read below fails, slot 40
            ' stays Nothing, and the layout step then takes the grid branch instead of applying
            ' stale positions from an earlier run.
            Array.Clear(UbicacionBotonInst, 0, UbicacionBotonInst.Length)

            Try
                ' The settings are deserialized into a typed model. A missing file, malformed JSON
                ' or a missing nested list raises an exception here, which sends control to the
                ' Catch that loads defaults.
                Dim ConfiguracionMulti = JsonConvert.DeserializeObject(Of ViewModelFactory.MultiAjustes)(AppHelpers.ReadFileText(UbicacionActualApp & "\ConfiguracionMMDL.json"))
                ' Forward slashes are normalised to backslashes so the stored root path can be
                ' joined with the backslash-separated paths used elsewhere.
                RutaUniversal = ConfiguracionMulti.rutaUni.Replace("/"c, "\"c)
                VersionConf = ConfiguracionMulti.verCfg
                Ubicacion = ConfiguracionMulti.ubica
                Launcher = ConfiguracionMulti.launch
                RamMax = ConfiguracionMulti.ramMax
                RamMin = ConfiguracionMulti.ramMin
                JavaRuta = Replace(ConfiguracionMulti.javaR, "/", "\")
                JavaArgum = ConfiguracionMulti.javaA
                Vista = ConfiguracionMulti.vista

                ' Only the first element of the behaviour list is read, because of the Exit For.
                ' Slots 1 to 10 are filled and index 0 is left untouched. An empty list leaves the
                ' array as it was.
                For Each Filass In ConfiguracionMulti.comportamiento
                    Comportamiento(1) = Filass.comp1
                    Comportamiento(2) = Filass.comp2
                    Comportamiento(3) = Filass.comp3
                    Comportamiento(4) = Filass.comp4
                    Comportamiento(5) = Filass.comp5
                    Comportamiento(6) = Filass.comp6
                    Comportamiento(7) = Filass.comp7
                    Comportamiento(8) = Filass.comp8
                    Comportamiento(9) = Filass.comp9
                    Comportamiento(10) = Filass.comp10
                    Exit For
                Next

                ' As with the behaviour list, only the first entry is used. Each instanciaN string
                ' holds a saved position in the form "X_Y". Slot 0 gets the same value as slot 1,
                ' and the layout loop below reads only slots 1 to 40.
                For Each Filess In ConfiguracionMulti.instancias
                    UbicacionBotonInst(0) = Filess.instancia1
                    UbicacionBotonInst(1) = Filess.instancia1
                    UbicacionBotonInst(2) = Filess.instancia2
                    UbicacionBotonInst(3) = Filess.instancia3
                    UbicacionBotonInst(4) = Filess.instancia4
                    UbicacionBotonInst(5) = Filess.instancia5
                    UbicacionBotonInst(6) = Filess.instancia6
                    UbicacionBotonInst(7) = Filess.instancia7
                    UbicacionBotonInst(8) = Filess.instancia8
                    UbicacionBotonInst(9) = Filess.instancia9
                    UbicacionBotonInst(10) = Filess.instancia10
                    UbicacionBotonInst(11) = Filess.instancia11
                    UbicacionBotonInst(12) = Filess.instancia12
                    UbicacionBotonInst(13) = Filess.instancia13
                    UbicacionBotonInst(14) = Filess.instancia14
                    UbicacionBotonInst(15) = Filess.instancia15
                    UbicacionBotonInst(16) = Filess.instancia16
                    UbicacionBotonInst(17) = Filess.instancia17
                    UbicacionBotonInst(18) = Filess.instancia18
                    UbicacionBotonInst(19) = Filess.instancia19
                    UbicacionBotonInst(20) = Filess.instancia20
                    UbicacionBotonInst(21) = Filess.instancia21
                    UbicacionBotonInst(22) = Filess.instancia22
                    UbicacionBotonInst(23) = Filess.instancia23
                    UbicacionBotonInst(24) = Filess.instancia24
                    UbicacionBotonInst(25) = Filess.instancia25
                    UbicacionBotonInst(26) = Filess.instancia26
                    UbicacionBotonInst(27) = Filess.instancia27
                    UbicacionBotonInst(28) = Filess.instancia28
                    UbicacionBotonInst(29) = Filess.instancia29
                    UbicacionBotonInst(30) = Filess.instancia30
                    UbicacionBotonInst(31) = Filess.instancia31
                    UbicacionBotonInst(32) = Filess.instancia32
                    UbicacionBotonInst(33) = Filess.instancia33
                    UbicacionBotonInst(34) = Filess.instancia34
                    UbicacionBotonInst(35) = Filess.instancia35
                    UbicacionBotonInst(36) = Filess.instancia36
                    UbicacionBotonInst(37) = Filess.instancia37
                    UbicacionBotonInst(38) = Filess.instancia38
                    UbicacionBotonInst(39) = Filess.instancia39
                    UbicacionBotonInst(40) = Filess.instancia40

                    Exit For
                Next

            Catch
                ' On any failure while reading settings, the defaults are applied. The slot array
                ' is still cleared at this point, so the layout falls through to the grid branch
                ' below.
                LauncherConfig.LoadDefaults()
            End Try

            ' Slot 40 serves as the marker for whether saved positions exist. When it is Nothing,
            ' the saved free positions are ignored, even if lower slots have values.
            If UbicacionBotonInst(40) = Nothing Then
                ' "Lista", "Cuadricula" and an empty value all lead to the same Cuadricula layout.
                ' Any other Vista value arranges nothing, but IsLoading is still set.
                Select Case Vista
                    Case "Lista"
                        Cuadricula()
                    Case "Cuadricula"
                        Cuadricula()
                    Case String.Empty
                        Cuadricula()
                End Select
                ' IsLoading is set only on the grid path. The free-position path below leaves it
                ' unchanged.
                LauncherConfig.IsLoading = True
            Else


                ' Each slot with a saved position moves its picture and caption. Empty slots keep
                ' whatever location they already had.
                For IntPion = 1 To 40
                    Dim i = IntPion
                    If Not UbicacionBotonInst(i) = Nothing Then
                        Dim instanceLocationPoints = UbicacionBotonInst(i).Split("_"c)
                        ' Negative coordinates are made positive. For example, "-150_300" places
                        ' the picture at (150, 300). A value without an underscore, or one with
                        ' non-numeric parts, throws. That ends the whole layout and ends up in
                        ' ErrorBgLoad.
                        Dim FreePictureX = Math.Abs(Integer.Parse(instanceLocationPoints(0)))
                        Dim FreePictureY = Math.Abs(Integer.Parse(instanceLocationPoints(1)))

                        ' Pictures and captions are found by name: "b_p" or "l_p" followed by the
                        ' slot number. Location changes are marshalled through InvokeOnControl
                        ' because this code runs off the UI thread.
                        Dim FreePicture = DirectCast(XtraScrollableControl1.Controls("b_p" & i), DevExpress.XtraEditors.PictureEdit)
                        AppHelpers.InvokeOnControl(FreePicture, Sub() FreePicture.Location = New Point(FreePictureX, FreePictureY))

                        ' The caption sits 12 pixels left of the picture and 60 pixels below it.
                        ' For a picture at (150, 300), the caption goes to (138, 360).
                        Dim FreeLabelX = FreePictureX - 12
                        Dim FreeLabelY = FreePictureY + 60

                        Dim FreeLabel = DirectCast(XtraScrollableControl1.Controls("l_p" & i), DevExpress.XtraEditors.LabelControl)

                        AppHelpers.InvokeOnControl(FreeLabel, Sub() FreeLabel.Location = New Point(FreeLabelX, FreeLabelY))
                    End If

                Next

            End If

        Catch ex As Exception
            ' Only the message text is kept. A Nothing value in ErrorBgLoad means success, which
            ' the completed handler relies on.
            ErrorBgLoad = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after the settings load. It reports any stored error and then starts
    ''' the per-instance scan in BackgroundWorker1, so loading always happens before scanning.
    ''' </summary>
    Private Sub BackgroundLoad_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundLoad.RunWorkerCompleted
        If Not ErrorBgLoad = Nothing Then
            AppHelpers.ShowMessageBox(ErrorBgLoad, "Error Cargar BackgroundLoad", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Try
            ' CancelAsync only raises a request flag, and BackgroundWorker1_DoWork never reads
            ' that flag. If the worker is still busy, RunWorkerAsync throws, the empty Catch
            ' absorbs it, and no new scan starts.
            If BackgroundWorker1.IsBusy Then
                BackgroundWorker1.CancelAsync()
            End If
            BackgroundWorker1.RunWorkerAsync()
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Scans slots 1 to 40. For each slot whose instance folder exists, it makes sure the
    ''' per-instance info and launch files are present, then shows that slot's icon and name. Slots
    ''' without a folder are hidden.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        ' Before the scan, the current selection preview is cleared and the list is scrolled to
        ' the top. The completed handler then disables the actions that need a selection.
        AppHelpers.InvokeOnControl(PictureDeluxe, Sub() PictureDeluxe.Visible = True)
        AppHelpers.InvokeOnControl(SeleccionImagen, Sub() SeleccionImagen.Image = Nothing)
        AppHelpers.InvokeOnControl(SeleccionNombre, Sub() SeleccionNombre.Text = "Nothing")
        AppHelpers.InvokeOnControl(XtraScrollableControl1, Sub() XtraScrollableControl1.VerticalScroll.Value = XtraScrollableControl1.VerticalScroll.Minimum)


        Try
            For i = 1 To 40
                Dim grilla = i
                'IMAGEN
                Dim ItemPicture = DirectCast(XtraScrollableControl1.Controls("b_p" & grilla), DevExpress.XtraEditors.PictureEdit)
                Dim ETCInstaceLabel = DirectCast(XtraScrollableControl1.Controls("l_p" & grilla), DevExpress.XtraEditors.LabelControl)

                ' The instance folder path is built from the app location, a resolved string
                ' fragment and the slot number.
                Dim DirectorionEndApp = UbicacionActualApp & StringResolver.GetString(1216400024) & grilla

                If My.Computer.FileSystem.DirectoryExists(DirectorionEndApp) Then

                    'VERIFICAR LOS ARCHIVOS PERSONALIZADOS
                    Try
                        Dim ClassInfo As ViewModelFactory.ClassInfoInsta

                        ' When the JSON info file is missing, it is built from the older
                        ' plain-text files in the same folder: one holding the icon name and one
                        ' holding the type. The new JSON holds the keys Icono and Tipo.
                        If Not My.Computer.FileSystem.FileExists(DirectorionEndApp & StringResolver.GetString(1216399603)) Then
                            Dim iconoEndx = AppHelpers.ReadFileText(DirectorionEndApp & "\imagename.txt")
                            Dim tipoe = AppHelpers.ResolveAssetPath(AppHelpers.ReadFileText(DirectorionEndApp & "\datainstance.txt"))
                            Dim rutaappl = UbicacionActualApp & "\imagenInst_" & tipoe
                            ' The type is kept only if its image folder contains all four expected
                            ' images. If any one is missing, the type becomes "Multi".
                            If Not My.Computer.FileSystem.FileExists(rutaappl & "\IconPointDocument.png") OrElse Not My.Computer.FileSystem.FileExists(rutaappl & "\infoicon.png") OrElse Not My.Computer.FileSystem.FileExists(rutaappl & "\PRISMLAUNCHER.png") OrElse Not My.Computer.FileSystem.FileExists(rutaappl & "\MULTIMC.png") Then
                                tipoe = "Multi"
                            End If

                            Dim s = New JObject
                            s("Icono") = iconoEndx
                            s("Tipo") = tipoe
                            AppHelpers.WriteTextFile(DirectorionEndApp & StringResolver.GetString(1216399603), s.ToString)
                        End If
                        Try
                            ' Launch settings live in a separate per-slot folder. Any failure in
                            ' this block is swallowed, so a missing folder does not stop the icon
                            ' and name from loading.
                            Dim rootDirectory = UbicacionActualApp & "\CfgDeluxe\" & grilla & "\"
                            If Not My.Computer.FileSystem.FileExists(rootDirectory & "\Launch.json") Then
                                Dim MinJava As String
                                ' Older per-value text files are folded into Launch.json and then
                                ' deleted. After that, later runs find Launch.json and skip this
                                ' block.
                                If My.Computer.FileSystem.FileExists(rootDirectory & "\minjavajson.txt") Then
                                    MinJava = AppHelpers.ReadFileText(rootDirectory & "\minjavajson.txt")
                                    File.Delete(rootDirectory & "\minjavajson.txt")
                                Else
                                    ' When no old value exists, both limits default to the string
                                    ' "34". They are stored as JSON strings, not numbers, because
                                    ' the variables are strings.
                                    MinJava = "34"
                                End If
                                Dim MaxJava As String
                                If My.Computer.FileSystem.FileExists(rootDirectory & "\maxjavajson.txt") Then
                                    MaxJava = AppHelpers.ReadFileText(rootDirectory & "\maxjavajson.txt")
                                    File.Delete(rootDirectory & "\maxjavajson.txt")
                                Else
                                    MaxJava = "34"
                                End If
                                Dim s = New JObject
                                s("Min") = MinJava
                                s("Max") = MaxJava
                                s("LimitsActive") = False
                                AppHelpers.WriteTextFile(rootDirectory & "\Launch.json", s.ToString)
                            End If

                        Catch
                        End Try

                        ' The info file is read back even when it was just written. If it is
                        ' malformed, the Catch below skips the icon and the name, but the slot is
                        ' still made visible.
                        ClassInfo = JsonConvert.DeserializeObject(Of ViewModelFactory.ClassInfoInsta)(AppHelpers.ReadFileText(DirectorionEndApp & StringResolver.GetString(1216399603)))

                        Try
                            'CUSTOMIZAR ICONO
                            Dim ImageName As String

                            ' Any file in the shared icon folder whose base name equals Icono,
                            ' whatever its extension, is a match.
                            Dim IconDere1 = Directory.GetFiles(UbicacionActualApp & "\images\icon", ClassInfo.Icono & ".*")

                            ' With no match the array is empty, and indexing element 0 throws.
                            ' That sends control to the fallback image below.
                            ImageName = IconDere1(0)

                            AppHelpers.InvokeOnControl(ItemPicture, Sub() ItemPicture.Image = AppHelpers.LoadImageFile(ImageName))
                            AppHelpers.InvokeOnControl(ItemPicture, Sub() ItemPicture.Tag = ImageName)
                            AppHelpers.InvokeOnControl(ItemPicture, Sub() ItemPicture.Cursor = System.Windows.Forms.Cursors.Hand)

                        Catch
                            ' On the fallback, the default cursor signals that no custom icon is
                            ' attached. Tag is not assigned in this branch.
                            AppHelpers.InvokeOnControl(ItemPicture, Sub() ItemPicture.Image = My.Resources.Imagenn0)
                            AppHelpers.InvokeOnControl(ItemPicture, Sub() ItemPicture.Cursor = System.Windows.Forms.Cursors.Default)
                        End Try

                        ' The caption takes the name from the info JSON. A missing Nombre key
                        ' yields Nothing, which leaves the caption blank.
                        AppHelpers.InvokeOnControl(ETCInstaceLabel, Sub() ETCInstaceLabel.Text = ClassInfo.Nombre)

                    Catch
                    End Try

                    ' The slot is shown whenever its folder exists, even if reading the info file
                    ' failed.
                    AppHelpers.InvokeOnControl(ItemPicture, Sub() ItemPicture.Visible = True)
                    AppHelpers.InvokeOnControl(ETCInstaceLabel, Sub() ETCInstaceLabel.Visible = True)
                Else
                    ' Slots without a folder are hidden, so only existing instances appear in the
                    ' list.
                    AppHelpers.InvokeOnControl(ItemPicture, Sub() ItemPicture.Visible = False)
                    AppHelpers.InvokeOnControl(ETCInstaceLabel, Sub() ETCInstaceLabel.Visible = False)
                End If
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' After the scan, every per-instance action is disabled because the selection was cleared. The
    ''' toolbar button is enabled, the status captions are emptied, and the preview image is reset.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            AppHelpers.InvokeOnControl(iniciar11, Sub() iniciar11.Enabled = False)

            AppHelpers.InvokeOnControl(renombrar11, Sub() renombrar11.Enabled = False)

            AppHelpers.InvokeOnControl(icono11, Sub() icono11.Enabled = False)

            AppHelpers.InvokeOnControl(editarmods11, Sub() editarmods11.Enabled = False)

            AppHelpers.InvokeOnControl(mapas11, Sub() mapas11.Enabled = False)

            AppHelpers.InvokeOnControl(ubicacion11, Sub() ubicacion11.Enabled = False)

            AppHelpers.InvokeOnControl(borrar11, Sub() borrar11.Enabled = False)

            ' These bar items are updated by posting to the form that owns the bar manager, rather
            ' than through InvokeOnControl.
            BarManager1.Form.BeginInvoke(New MethodInvoker(Sub() ToolStripButton1.Enabled = True))

            BarManager1.Form.BeginInvoke(New MethodInvoker(Sub() BarStaticFecha.Caption = Nothing))

            BarManager1.Form.BeginInvoke(New MethodInvoker(Sub() ToolStripStatusLabel2.Caption = Nothing))


            ' A new image instance is created for the preview on each call.
            AppHelpers.InvokeOnControl(PictureDeluxe, Sub() PictureDeluxe.Image = ImageResources.NewDragon())

        Catch ex As Exception
            AppHelpers.ShowMessageBox(ex.Message, "Error Layout", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Works out the licence level and sets Total, iconoInstancia, codeFinal and the activation
    ''' message and image. Total is 20 on every free path and 40 on the premium paths. Online, a
    ''' server check runs at most about every 12 hours, and in between the cookie file decides.
    ''' </summary>
    Private Sub BackgroundWorker3_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker3.DoWork

        ' Records the app location in a file under the roaming folder each time this runs.
        AppHelpers.WriteTextFile(RutaRoaming & "/MultiMC/Roaming.txt", UbicacionActualApp)

        Dim setting As JObject
        Dim iinc As Boolean

        Dim headers = New Dictionary(Of String, String) From {
            {"ERRORLicenciaFMC", "ERRORLicenciaFMC"}
        }
        ' The header's key and value are both the sentinel string used for an unlicensed code1.
        AnalyticsReporter.SendEvent("setting-theme", headers)

        Dim ofca = Now

        ' The data folder must exist before the licence file is created inside it.
        If Not My.Computer.FileSystem.DirectoryExists(DatosCarpeta) Then
            Directory.CreateDirectory(DatosCarpeta)
        End If

        'VERIFICANDO ARCHIVOS TXT SI NO EXISTE LOS CREAMOS
        If Not My.Computer.FileSystem.FileExists(DatosInfo) Then
            ' A new licence file has the shape read below, with every code empty (no key).
            AppHelpers.WriteTextFile(DatosInfo, JsonConvert.SerializeObject(New ViewModelFactory.MultiLicencia()))
        End If
        ' The same file is read twice. Once into the typed model for reading the codes, and once
        ' as a JObject so that single keys can be replaced and the rest written back unchanged.
        Dim Jota = JsonConvert.DeserializeObject(Of ViewModelFactory.MultiLicencia)(AppHelpers.ReadFileText(DatosInfo))
        setting = TryCast(JsonConvert.DeserializeObject(AppHelpers.ReadFileText(DatosInfo)), JObject)

        ' code1 is stored as plain text. Codes 2 to 7 are stored encrypted and decrypted here.
        code1 = Jota.code1
        code2 = AppHelpers.DecryptText(Jota.code2)
        code3 = AppHelpers.DecryptText(Jota.code3)
        code4 = AppHelpers.DecryptText(Jota.code4)
        code5 = AppHelpers.DecryptText(Jota.code5)
        code6 = AppHelpers.DecryptText(Jota.code6)
        code7 = AppHelpers.DecryptText(Jota.code7)

        ' When offline, neither codeFinal nor the codes are changed. Only the free limits are
        ' applied, in the Else branch at the end.
        If AppHelpers.IsOnline Then
            ' code7 holds the time of the last online check (written below).
            If Not code7 = "Nothing" AndAlso Not code7 = Nothing Then
                ' The stored time comes from ofca.ToString, so parsing it back depends on the same
                ' culture settings. Example: a last check at 08:00 gives a limit of 20:00. At
                ' 15:00 the comparison is negative, iinc is True, and the cached branch is used.
                ' At 21:00 iinc is False and the server is asked again.
                Dim fecha As DateTime = Convert.ToDateTime(code7.ToString)
                fecha = fecha.AddHours(12)
                Select Case DateTime.Compare(ofca, fecha)
                    Case Is < 0
                        iinc = True
                    Case 0
                        iinc = True
                    Case Else
                        iinc = False
                End Select
            Else
                iinc = False
            End If

            ' A due check, or one with no stored time, goes to the server.
            If iinc = False Then
                If My.Computer.FileSystem.FileExists(DatosCookie) Then
                    ' The cookie is deleted before the check. Only a "Premium Version" reply
                    ' writes it again, so every other result leaves later cached runs on the free
                    ' path.
                    File.Delete(DatosCookie)
                End If

                'CONEXION ONLINE
                Select Case code1
                    ' An unlicensed sentinel or a missing key never contacts the server. It is
                    ' treated as free immediately.
                    Case "ERRORLicenciaFMC", Nothing
                        codeFinal = "ERRORLicenciaSK"
                        Variables1()
                        Total = 20
                        iconoInstancia = False
                        MsgActivacionImagen = ImageResources.NewMsgLagLicense()
                        MsgActivacion = "Obteniendo Licencia Online" & vbNewLine & "Has realizado demasiados intentos y fallaste de servidor" & vbNewLine & "Activa tu licencia en el Marketplace."

                    Case Else

                        Dim json As JObject
                        Try
                            ' The asynchronous request is waited on synchronously. That is
                            ' acceptable here because this runs on the background worker thread.
                            json = JObject.Parse(AppHelpers.RequestValueAsync("https://licensing.example/RensaVel/MarketPlace/validateKeyPrem", code1, Environ("COMPUTERNAME"), "App").GetAwaiter.GetResult())
                        Catch
                            ' The licence server could not be reached or gave no answer: the free
                            ' limits apply.
                            codeFinal = "ERRORCON"
                            Total = 20
                            iconoInstancia = False
                            Exit Sub
                        End Try
                        ' The reply's "result" string picks the branch. A reply without "result"
                        ' throws out of DoWork, because no Catch covers this line.
                        Dim R3 As String = json("result").Value(Of String)()
                        Select Case R3
                            Case "Key no existe"
                                ' The key is reset to the sentinel and saved. From then on, runs
                                ' take the no-server free branch until a new key is stored.
                                setting.SelectToken("code1").Replace("ERRORLicenciaFMC")
                                AppHelpers.WriteTextFile(DatosInfo, setting.ToString)
                                codeFinal = "Key no existe"
                                Variables1()
                                Total = 20
                                iconoInstancia = False
                                MsgActivacionImagen = ImageResources.NewMsgLagLicense()
                                MsgActivacion = "Obteniendo Licencia Online" & vbNewLine & "Has realizado demasiados intentos y fallaste de servidor" & vbNewLine & "Activa tu licencia en el Marketplace."
                                Exit Sub

                            ' Unlike "Premium Version", this branch writes nothing back. code7 and
                            ' the cookie stay unchanged, so the next run checks online again and
                            ' the cached branch treats this key as free.
                            Case "Premium Elite"
                                codeFinal = "Premium Elite"
                                Total = 40 'OK
                                iconoInstancia = True
                                MsgActivacionImagen = ImageResources.NewMsgLagLicense64()
                                MsgActivacion = "Ahora puedes disfrutar de todos los beneficios" & vbNewLine & "de RensaVel" & vbNewLine & "Elite Versión con MAS de 40 Instancias."

                            Case "Key Caducada"
                                ' The check time is stamped together with the sentinel key. Within
                                ' the next 12 hours the cached branch sees the sentinel and
                                ' applies the free limits.
                                setting.SelectToken("code1").Replace("ERRORLicenciaFMC")
                                setting.SelectToken("code7").Replace(AppHelpers.EncryptText(ofca.ToString))
                                AppHelpers.WriteTextFile(DatosInfo, setting.ToString)
                                codeFinal = "Key Caducada"
                                Variables1()
                                Total = 20
                                iconoInstancia = False
                                MsgActivacionImagen = ImageResources.NewMsgLagLicense()
                                MsgActivacion = "Obteniendo Licencia Online" & vbNewLine & "Has realizado demasiados intentos y fallaste de servidor" & vbNewLine & "Activa tu licencia en el Marketplace."
                                Exit Sub

                            Case "Premium Version"
                                ' The fields app1, app2, app3 and app5 map to codes 2 to 5. They
                                ' are re-encrypted with the new check time, and the cookie is
                                ' written, so cached runs within 12 hours are treated as premium.
                                code2 = json("data")("app1").Value(Of String)()
                                code3 = json("data")("app2").Value(Of String)()
                                code4 = json("data")("app3").Value(Of String)()
                                code5 = json("data")("app5").Value(Of String)()

                                setting.SelectToken("code2").Replace(AppHelpers.EncryptText(code2))
                                setting.SelectToken("code3").Replace(AppHelpers.EncryptText(code3))
                                setting.SelectToken("code4").Replace(AppHelpers.EncryptText(code4))
                                setting.SelectToken("code5").Replace(AppHelpers.EncryptText(code5))
                                setting.SelectToken("code7").Replace(AppHelpers.EncryptText(ofca.ToString))
                                AppHelpers.WriteTextFile(DatosInfo, setting.ToString)
                                AppHelpers.WriteTextFile(DatosCookie, "Puto")

                                codeFinal = "Premium Version"
                                Total = 40 'OK
                                iconoInstancia = True
                                MsgActivacionImagen = ImageResources.NewMsgLagLicense128()
                                MsgActivacion = "Ahora puedes disfrutar de todos los beneficios" & vbNewLine & "de RensaVel" & vbNewLine & "Premium Versión con más de 40 Instancias."

                            ' For an unrecognised result, only codeFinal is set. Total and
                            ' iconoInstancia keep whatever values they already held.
                            Case Else
                                codeFinal = "ERRORCON"  'ERROR POR CONEXION A INTERNET
                                Exit Sub

                        End Select
                End Select

                ' This stops the online result from falling into the cached decision below.
                Exit Sub
            End If

            ' Reached only when the last check is under 12 hours old. No request is made, and the
            ' presence of the cookie file alone decides premium.
            Select Case code1
                Case "ERRORLicenciaFMC", Nothing
                    codeFinal = "ERRORLicenciaSK"
                    Variables1()
                    Total = 20
                    iconoInstancia = False
                    MsgActivacionImagen = ImageResources.NewMsgLagLicense()
                    MsgActivacion = "Obteniendo Licencia Online" & vbNewLine & "Has realizado demasiados intentos y fallaste de servidor" & vbNewLine & "Activa tu licencia en el Marketplace."


                Case Else
                    If My.Computer.FileSystem.FileExists(DatosCookie) Then
                        codeFinal = "Premium Version"
                        Total = 40 'OK
                        iconoInstancia = True
                        MsgActivacionImagen = ImageResources.NewMsgLagLicense128()
                        MsgActivacion = "Ahora puedes disfrutar de todos los beneficios" & vbNewLine & "de RensaVel" & vbNewLine & "Premium Versión con más de 40 Instancias."
                    Else

                        codeFinal = "ERRORLicenciaSK"
                        Variables1()
                        Total = 20
                        iconoInstancia = False
                        MsgActivacionImagen = ImageResources.NewMsgLagLicense()
                        MsgActivacion = "Obteniendo Licencia Online" & vbNewLine & "Has realizado demasiados intentos y fallaste de servidor" & vbNewLine & "Activa tu licencia en el Marketplace."
                    End If

            End Select
        Else
            ' The offline path applies the free limits but leaves codeFinal and the in-memory
            ' codes as they were.
            Total = 20
            iconoInstancia = False
            MsgActivacionImagen = ImageResources.NewMsgLagLicense()
            MsgActivacion = "Obteniendo Licencia Online" & vbNewLine & "Has realizado demasiados intentos y fallaste de servidor" & vbNewLine & "Activa tu licencia en el Marketplace."


        End If

    End Sub

    Private Sub BackgroundWorker3_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker3.RunWorkerCompleted

        ' The result is shown only when online, because offline runs never set codeFinal.
        If AppHelpers.IsOnline = True Then

            AppHelpers.ShowStatusMessage(codeFinal)
        End If

    End Sub


    ''' <summary>
    ''' Resets the in-memory codes 1 to 5 to their unlicensed sentinels. Nothing is written to disk,
    ''' and code6 and code7 keep their decrypted values.
    ''' </summary>
    Public Sub Variables1()
        code1 = "ERRORLicenciaFMC"
        code2 = "Nothing"
        code3 = "Nothing"
        code4 = "Nothing"
        code5 = "Nothing"
    End Sub


End Class
