' Fills the settings form from shared Form1 fields, shows a description and picture for the chosen
' launcher, and saves or resets the configuration when asked. On Load the flags are cleared and
' BackgroundWorker3 copies the values into the controls, sending each control write through
' AppHelpers.InvokeOnControl. If its main block fails, RestablecerAjustes is set, and its
' completed handler writes defaults and closes the form. Saving runs RevisionDeCambios on
' BackgroundGuardar; its completed handler applies and writes the config when
' LauncherConfig.IsLoading is set, then closes. Launcher changes run BackgroundSelectLauncher, and
' a change that arrives while it is busy is queued through RelanzarSeleccion.
Imports System.Net
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports Microsoft.Win32

Partial Public Class FormAjustes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' IsSaved is set on every click, including a click that only cancels. A second click while the
    ''' save worker is still running requests cancellation instead of starting it again, because
    ''' RunWorkerAsync on a busy BackgroundWorker throws InvalidOperationException.
    ''' </summary>
    Private Sub BotonGuardar_ItemClick(sender As Object, e As BackstageViewItemEventArgs) Handles BotonGuardar.ItemClick
        LauncherConfig.IsSaved = True
        If BackgroundGuardar.IsBusy Then
            BackgroundGuardar.CancelAsync()
        Else
            BackgroundGuardar.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs RevisionDeCambios on the worker thread so the form stays responsive. What happens
    ''' afterwards depends on the LauncherConfig flags it leaves behind, which RunWorkerCompleted
    ''' reads on the UI thread.
    ''' </summary>
    Private Sub BackgroundGuardar_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundGuardar.DoWork
        RevisionDeCambios()
    End Sub

    ''' <summary>
    ''' The configuration is applied and written only when LauncherConfig.IsLoading is true at this
    ''' point. Load cleared that flag, so it is true only if it was set during the save run. If
    ''' IsLoading is still true after SaveConfigFile, the error box appears. The form closes in
    ''' every case, whether or not anything was written.
    ''' </summary>
    Private Sub BackgroundGuardar_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundGuardar.RunWorkerCompleted
        If LauncherConfig.IsLoading = True Then
            LauncherConfig.ApplySettings()
            LauncherConfig.SaveConfigFile()
            If LauncherConfig.IsLoading = True Then
                AppHelpers.ShowMessageBox(StringResolver.GetString(1216400137), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
        Me.Close()
    End Sub

    Private Sub FormAjustes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Turns off WinForms cross-thread checking for this form. A control touched from a worker
        ' thread without InvokeOnControl, such as the ComboBox3 read in
        ' BackgroundSelectLauncher_DoWork, then does not raise InvalidOperationException.
        CheckForIllegalCrossThreadCalls = False

        AppHelpers.UpdatePresence(StringResolver.GetString(1216387057))

        BackstageViewTabItem1.Selected = True


        ' Clears the flags that the completed handlers act on, so values left from an earlier
        ' opening cannot trigger a reset or a save. RestablecerAjustes is read by
        ' BackgroundWorker3_RunWorkerCompleted, and IsLoading is read by the save and reset paths.
        RestablecerAjustes = False
        LauncherConfig.IsSaved = False
        LauncherConfig.IsLoading = False
        Try
            ' CancelAsync only sets a request. If the worker were still busy, the RunWorkerAsync
            ' just after it would throw, and the Catch would show the error box with the exception
            ' message appended to the resolved text.
            If BackgroundWorker3.IsBusy Then
                BackgroundWorker3.CancelAsync()
            End If
            BackgroundWorker3.RunWorkerAsync()
        Catch ex As Exception
            AppHelpers.ShowMessageBox(StringResolver.GetString(1216386833) & ex.Message, StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub



    ''' <summary>
    ''' Runs on a worker thread, so each control write is wrapped in InvokeOnControl. Only the Try
    ''' block, which ends after the PictureLanzador reset, turns a failure into a settings reset. An
    ''' exception thrown later (license label, avatar download, info boxes) leaves DoWork and
    ''' reaches RunWorkerCompleted only as e.Error, which that handler does not inspect.
    ''' </summary>
    Private Sub BackgroundWorker3_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker3.DoWork
        Try
            AppHelpers.InvokeOnControl(TextBox2, Sub()

                                                     TextBox2.Text = Form1.RutaUniversal

                                                 End Sub)
            AppHelpers.InvokeOnControl(TextEdit2, Sub()

                                                      TextEdit2.Text = Form1.UbicacionActualApp

                                                  End Sub)

            AppHelpers.InvokeOnControl(ComboBox3, Sub()

                                                      ' Changing the selection raises
                                                      ' ComboBox3.SelectedIndexChanged, which starts
                                                      ' BackgroundSelectLauncher to show the description
                                                      ' and picture for this launcher.
                                                      ComboBox3.SelectedItem = Form1.Launcher

                                                  End Sub)

            ' In VB, a String compared "= Nothing" is true for both Nothing and "". An unset or
            ' empty RamMax therefore becomes one of the two strings in the third Case. For
            ' example, Nothing becomes GetString(1216386879), which matches the Case on the line
            ' below it, so the trackbar is set to 2.
            If Form1.RamMax = Nothing Then
                Form1.RamMax = StringResolver.GetString(1216386879)
            End If

            ' Each Case accepts two spellings and maps them to trackbar positions 0 through 8 in
            ' order. A RamMax that matches none of them leaves the trackbar at whatever value it
            ' already had.
            Select Case Form1.RamMax

                Case StringResolver.GetString(1216386870), StringResolver.GetString(1216386880)
                    AppHelpers.InvokeOnControl(TrackBarControl1, Sub()

                                                                     TrackBarControl1.Value = 0

                                                                 End Sub)
                Case StringResolver.GetString(1216386909), StringResolver.GetString(1216386902)
                    AppHelpers.InvokeOnControl(TrackBarControl1, Sub()

                                                                     TrackBarControl1.Value = 1

                                                                 End Sub)
                Case StringResolver.GetString(1216386913), StringResolver.GetString(1216386879)
                    AppHelpers.InvokeOnControl(TrackBarControl1, Sub()

                                                                     TrackBarControl1.Value = 2

                                                                 End Sub)
                Case StringResolver.GetString(1216386938), StringResolver.GetString(1216386935)
                    AppHelpers.InvokeOnControl(TrackBarControl1, Sub()

                                                                     TrackBarControl1.Value = 3

                                                                 End Sub)
                Case StringResolver.GetString(1216386702), StringResolver.GetString(1216386715)
                    AppHelpers.InvokeOnControl(TrackBarControl1, Sub()

                                                                     TrackBarControl1.Value = 4

                                                                 End Sub)
                Case StringResolver.GetString(1216386706), StringResolver.GetString(1216386735)
                    AppHelpers.InvokeOnControl(TrackBarControl1, Sub()

                                                                     TrackBarControl1.Value = 5

                                                                 End Sub)
                Case StringResolver.GetString(1216386726), StringResolver.GetString(1216386739)
                    AppHelpers.InvokeOnControl(TrackBarControl1, Sub()

                                                                     TrackBarControl1.Value = 6

                                                                 End Sub)
                Case StringResolver.GetString(1216386762), StringResolver.GetString(1216386759)
                    AppHelpers.InvokeOnControl(TrackBarControl1, Sub()

                                                                     TrackBarControl1.Value = 7

                                                                 End Sub)
                Case StringResolver.GetString(1216386782), StringResolver.GetString(1216386795)
                    AppHelpers.InvokeOnControl(TrackBarControl1, Sub()

                                                                     TrackBarControl1.Value = 8

                                                                 End Sub)
            End Select

            AppHelpers.InvokeOnControl(textjava, Sub()

                                                     textjava.Text = Form1.JavaRuta

                                                 End Sub)

            ' Entries 1 through 9 of Comportamiento drive CheckEdit1 through CheckEdit9 one to
            ' one. Each box is checked only when its entry equals the same resolved string, and is
            ' unchecked otherwise. An array too short for index 10 throws
            ' IndexOutOfRangeException, which lands in the Catch and resets the settings.
            If Form1.Comportamiento(1) = StringResolver.GetString(1216399843) Then
                AppHelpers.InvokeOnControl(CheckEdit1, Sub()

                                                           CheckEdit1.CheckState = CheckState.Checked

                                                       End Sub)
            Else
                AppHelpers.InvokeOnControl(CheckEdit1, Sub()

                                                           CheckEdit1.CheckState = CheckState.Unchecked

                                                       End Sub)
            End If

            If Form1.Comportamiento(2) = StringResolver.GetString(1216399843) Then
                AppHelpers.InvokeOnControl(CheckEdit2, Sub()

                                                           CheckEdit2.CheckState = CheckState.Checked

                                                       End Sub)
            Else
                AppHelpers.InvokeOnControl(CheckEdit2, Sub()

                                                           CheckEdit2.CheckState = CheckState.Unchecked

                                                       End Sub)
            End If

            If Form1.Comportamiento(3) = StringResolver.GetString(1216399843) Then

                AppHelpers.InvokeOnControl(CheckEdit3, Sub()

                                                           CheckEdit3.CheckState = CheckState.Checked

                                                       End Sub)
            Else
                AppHelpers.InvokeOnControl(CheckEdit3, Sub()

                                                           CheckEdit3.CheckState = CheckState.Unchecked

                                                       End Sub)
            End If

            If Form1.Comportamiento(4) = StringResolver.GetString(1216399843) Then
                AppHelpers.InvokeOnControl(CheckEdit4, Sub()

                                                           CheckEdit4.CheckState = CheckState.Checked

                                                       End Sub)
            Else
                AppHelpers.InvokeOnControl(CheckEdit4, Sub()

                                                           CheckEdit4.CheckState = CheckState.Unchecked

                                                       End Sub)
            End If

            If Form1.Comportamiento(5) = StringResolver.GetString(1216399843) Then
                AppHelpers.InvokeOnControl(CheckEdit5, Sub()

                                                           CheckEdit5.CheckState = CheckState.Checked

                                                       End Sub)
            Else
                AppHelpers.InvokeOnControl(CheckEdit5, Sub()

                                                           CheckEdit5.CheckState = CheckState.Unchecked

                                                       End Sub)
            End If
            If Form1.Comportamiento(6) = StringResolver.GetString(1216399843) Then
                AppHelpers.InvokeOnControl(CheckEdit6, Sub()

                                                           CheckEdit6.CheckState = CheckState.Checked

                                                       End Sub)
            Else
                AppHelpers.InvokeOnControl(CheckEdit6, Sub()

                                                           CheckEdit6.CheckState = CheckState.Unchecked

                                                       End Sub)
            End If
            If Form1.Comportamiento(7) = StringResolver.GetString(1216399843) Then
                AppHelpers.InvokeOnControl(CheckEdit7, Sub()

                                                           CheckEdit7.CheckState = CheckState.Checked

                                                       End Sub)
            Else
                AppHelpers.InvokeOnControl(CheckEdit7, Sub()

                                                           CheckEdit7.CheckState = CheckState.Unchecked

                                                       End Sub)
            End If
            If Form1.Comportamiento(8) = StringResolver.GetString(1216399843) Then
                AppHelpers.InvokeOnControl(CheckEdit8, Sub()

                                                           CheckEdit8.CheckState = CheckState.Checked

                                                       End Sub)
            Else
                AppHelpers.InvokeOnControl(CheckEdit8, Sub()

                                                           CheckEdit8.CheckState = CheckState.Unchecked

                                                       End Sub)
            End If

            If Form1.Comportamiento(9) = StringResolver.GetString(1216399843) Then
                AppHelpers.InvokeOnControl(CheckEdit9, Sub()

                                                           CheckEdit9.CheckState = CheckState.Checked

                                                       End Sub)
            Else
                AppHelpers.InvokeOnControl(CheckEdit9, Sub()

                                                           CheckEdit9.CheckState = CheckState.Unchecked

                                                       End Sub)
            End If

            ' Entry 10 selects the mouse button item. Because VB string comparison treats Nothing
            ' and "" alike, an empty entry also takes the Case Nothing branch, which picks the
            ' same item as the second case. Any other value leaves ComboBoxMouseBoton unchanged.
            Select Case Form1.Comportamiento(10)
                Case StringResolver.GetString(1216400035)
                    AppHelpers.InvokeOnControl(ComboBoxMouseBoton, Sub()

                                                                       ComboBoxMouseBoton.SelectedItem = StringResolver.GetString(1216409917)

                                                                   End Sub)
                Case StringResolver.GetString(1216400063)
                    AppHelpers.InvokeOnControl(ComboBoxMouseBoton, Sub()

                                                                       ComboBoxMouseBoton.SelectedItem = StringResolver.GetString(1216409945)

                                                                   End Sub)
                Case Nothing
                    AppHelpers.InvokeOnControl(ComboBoxMouseBoton, Sub()

                                                                       ComboBoxMouseBoton.SelectedItem = StringResolver.GetString(1216409945)

                                                                   End Sub)
            End Select

            ' Starts the launcher description and picture hidden and empty.
            ' BackgroundSelectLauncher shows and fills them for launchers that have a description.
            AppHelpers.InvokeOnControl(LabelDescripcion, Sub()

                                                             LabelDescripcion.Visible = False

                                                         End Sub)
            AppHelpers.InvokeOnControl(LabelDescripcion, Sub()

                                                             LabelDescripcion.Text = Nothing

                                                         End Sub)
            AppHelpers.InvokeOnControl(PictureLanzador, Sub()

                                                            PictureLanzador.Visible = False

                                                        End Sub)
            AppHelpers.InvokeOnControl(PictureLanzador, Sub()

                                                            PictureLanzador.Image = Nothing

                                                        End Sub)

        Catch
            ' Any failure in the block above marks the settings for reset.
            ' BackgroundWorker3_RunWorkerCompleted then writes defaults and closes the form
            ' instead of showing partly filled controls.
            RestablecerAjustes = True
        End Try
        ' A String compared "<> Nothing" is false for both Nothing and "". With no message, the
        ' license picture and text keep the values they already had.
        If Form1.MsgActivacion <> Nothing Then
            AppHelpers.InvokeOnControl(PictureLicenciaStatus, Sub()

                                                                  PictureLicenciaStatus.ImageOptions.Image = Form1.MsgActivacionImagen

                                                              End Sub)
            AppHelpers.InvokeOnControl(PictureLicenciaStatus, Sub()

                                                                  PictureLicenciaStatus.Text = Form1.MsgActivacion

                                                              End Sub)
        End If

        AppHelpers.InvokeOnControl(LabelControl30, Sub()

                                                       LabelControl30.Text = StringResolver.GetString(1216385900) & Form1.code3

                                                   End Sub)
        AppHelpers.InvokeOnControl(LabelControl31, Sub()

                                                       LabelControl31.Text = StringResolver.GetString(1216385906) & Form1.code4

                                                   End Sub)
        AppHelpers.InvokeOnControl(LabelControl29, Sub()

                                                       LabelControl29.Text = Form1.code2

                                                   End Sub)

        ' code5 is used as an image address. When it is Nothing, empty, or equal to the resolved
        ' string, the default skin is shown, and no request is made.
        If Form1.code5 = Nothing OrElse Form1.code5 = StringResolver.GetString(1216398629) Then
            AppHelpers.InvokeOnControl(PictureIconUser, Sub()

                                                            PictureIconUser.Image = ImageResources.DefaultSkin()

                                                        End Sub)
        Else

            ' The request is made on this worker thread, and only the finished image is set
            ' through InvokeOnControl. A bad URL or a failed download throws outside the Try
            ' and does not reset the settings.
            If AppHelpers.IsOnline = True Then
                Dim imagenUsuario As Image
                ' The response body is copied into a MemoryStream before Image.FromStream. A GDI+
                ' image needs its source stream to stay open for as long as the image is used, and
                ' the response stream closes when this Using ends. The copy is not disposed, so
                ' the image remains valid.
                Using respuesta = WebRequest.Create(Form1.code5).GetResponse()
                    Dim copia As New IO.MemoryStream()
                    respuesta.GetResponseStream().CopyTo(copia)
                    ' CopyTo leaves the position at the end of the copied data. Without this
                    ' rewind, Image.FromStream would read nothing and throw ArgumentException.
                    copia.Position = 0
                    imagenUsuario = Image.FromStream(copia)
                End Using
                AppHelpers.InvokeOnControl(PictureIconUser, Sub()

                                                                PictureIconUser.Image = imagenUsuario

                                                            End Sub)
            Else
                AppHelpers.InvokeOnControl(PictureIconUser, Sub()

                                                                PictureIconUser.Image = ImageResources.DefaultSkin()

                                                            End Sub)
            End If
        End If

        ' Clears the system information boxes. Clearing JavaV raises JavaV_EditValueChanged, which
        ' does nothing for empty text, so no warning appears at this point.
        AppHelpers.InvokeOnControl(OsNameBox, Sub()

                                                  OsNameBox.Text = Nothing

                                              End Sub)
        AppHelpers.InvokeOnControl(OsArchitectureBox, Sub()

                                                          OsArchitectureBox.Text = Nothing

                                                      End Sub)
        AppHelpers.InvokeOnControl(MemoRam, Sub()

                                                MemoRam.Text = Nothing

                                            End Sub)
        AppHelpers.InvokeOnControl(JavaV, Sub()

                                              JavaV.Text = Nothing

                                          End Sub)
        AppHelpers.InvokeOnControl(LauncherSelect, Sub()

                                                       LauncherSelect.Text = Nothing

                                                   End Sub)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread once the load worker ends. Only a failure in the load block leads to
    ''' writing defaults, saving, showing the error box if IsLoading is still true after saving, and
    ''' closing the form. Otherwise the form stays open as filled.
    ''' </summary>
    Private Sub BackgroundWorker3_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker3.RunWorkerCompleted
        If RestablecerAjustes = True Then
            LauncherConfig.LoadDefaults()
            LauncherConfig.SaveConfigFile()
            If LauncherConfig.IsLoading = True Then
                AppHelpers.ShowMessageBox(StringResolver.GetString(1216400137), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Me.Close()
        End If
    End Sub



    ''' <summary>
    ''' Set when a launcher change arrives while BackgroundSelectLauncher is busy, and consumed by
    ''' its completed handler to run it once more. Several changes during one run collapse into a
    ''' single rerun, and that rerun reads whatever ComboBox3 holds at that moment.
    ''' </summary>
    Private RelanzarSeleccion As Boolean

    ''' <summary>
    ''' Also handles BackstageViewTabItem2.ItemPressed, so pressing that tab refreshes the
    ''' description for the current selection. The empty Catch swallows any exception from
    ''' RunWorkerAsync, in which case nothing is shown.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged, BackstageViewTabItem2.ItemPressed
        If BackgroundSelectLauncher.IsBusy Then
            BackgroundSelectLauncher.CancelAsync()
            RelanzarSeleccion = True
            Return
        End If
        ' CancelAsync only sets a request flag, so a busy worker is started again from its
        ' completed handler instead of here.
        Try
            BackgroundSelectLauncher.RunWorkerAsync()
        Catch
        End Try
    End Sub

    Private Sub BackgroundSelectLauncher_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundSelectLauncher.DoWork
        ' SelectedItem is read directly on the worker thread instead of through InvokeOnControl.
        ' The cross-thread check turned off in Load is what allows this read. The second and third
        ' cases share the same description and picture, and the fifth case hides both.
        Select Case ComboBox3.SelectedItem.ToString
            Case StringResolver.GetString(1216399915)

                AppHelpers.InvokeOnControl(LabelDescripcion, Sub()

                                                                 LabelDescripcion.Visible = True

                                                             End Sub)

                AppHelpers.InvokeOnControl(LabelDescripcion, Sub()

                                                                 LabelDescripcion.Text = StringResolver.GetString(1216385692)

                                                             End Sub)

                AppHelpers.InvokeOnControl(PictureLanzador, Sub()

                                                                PictureLanzador.Visible = True

                                                            End Sub)

                AppHelpers.InvokeOnControl(PictureLanzador, Sub()

                                                                PictureLanzador.Image = ImageResources.Launcher_Image_A()

                                                            End Sub)

            Case StringResolver.GetString(1216399948)

                AppHelpers.InvokeOnControl(LabelDescripcion, Sub()

                                                                 LabelDescripcion.Visible = True

                                                             End Sub)

                AppHelpers.InvokeOnControl(LabelDescripcion, Sub()

                                                                 LabelDescripcion.Text = StringResolver.GetString(1216385745)

                                                             End Sub)

                AppHelpers.InvokeOnControl(PictureLanzador, Sub()

                                                                PictureLanzador.Visible = True

                                                            End Sub)

                AppHelpers.InvokeOnControl(PictureLanzador, Sub()

                                                                PictureLanzador.Image = ImageResources.Launcher_Image_P()

                                                            End Sub)
            Case StringResolver.GetString(1216399956)

                AppHelpers.InvokeOnControl(LabelDescripcion, Sub()

                                                                 LabelDescripcion.Visible = True

                                                             End Sub)

                AppHelpers.InvokeOnControl(LabelDescripcion, Sub()

                                                                 LabelDescripcion.Text = StringResolver.GetString(1216385745)

                                                             End Sub)

                AppHelpers.InvokeOnControl(PictureLanzador, Sub()

                                                                PictureLanzador.Visible = True

                                                            End Sub)

                AppHelpers.InvokeOnControl(PictureLanzador, Sub()

                                                                PictureLanzador.Image = ImageResources.Launcher_Image_P()

                                                            End Sub)
            Case StringResolver.GetString(1216399996)

                AppHelpers.InvokeOnControl(LabelDescripcion, Sub()

                                                                 LabelDescripcion.Visible = True

                                                             End Sub)

                AppHelpers.InvokeOnControl(LabelDescripcion, Sub()

                                                                 LabelDescripcion.Text = StringResolver.GetString(1216385559)

                                                             End Sub)

                AppHelpers.InvokeOnControl(PictureLanzador, Sub()

                                                                PictureLanzador.Visible = True

                                                            End Sub)

                AppHelpers.InvokeOnControl(PictureLanzador, Sub()

                                                                PictureLanzador.Image = ImageResources.Launcher_Image_AD()

                                                            End Sub)
            Case StringResolver.GetString(1216399747)

                AppHelpers.InvokeOnControl(LabelDescripcion, Sub()

                                                                 LabelDescripcion.Visible = False

                                                             End Sub)

                AppHelpers.InvokeOnControl(LabelDescripcion, Sub()

                                                                 LabelDescripcion.Text = Nothing

                                                             End Sub)


                AppHelpers.InvokeOnControl(PictureLanzador, Sub()

                                                                PictureLanzador.Visible = False

                                                            End Sub)

                AppHelpers.InvokeOnControl(PictureLanzador, Sub()

                                                                PictureLanzador.Image = Nothing

                                                            End Sub)

                'Desviacion

            Case StringResolver.GetString(1216408158)

                ' These redirect cases change ComboBox3 to another item instead of drawing
                ' anything. That raises SelectedIndexChanged: while this run is busy it sets
                ' RelanzarSeleccion, and otherwise it starts a new run, so either way a later run
                ' draws the new item. For example, 1216408158 becomes 1216399915, and the next run
                ' shows Launcher_Image_A with its text.
                AppHelpers.InvokeOnControl(ComboBox3, Sub()

                                                          ComboBox3.SelectedItem = StringResolver.GetString(1216399915)

                                                      End Sub)

            Case StringResolver.GetString(1216407944)

                AppHelpers.InvokeOnControl(ComboBox3, Sub()

                                                          ComboBox3.SelectedItem = StringResolver.GetString(1216399948)

                                                      End Sub)

            Case StringResolver.GetString(1216407971)

                AppHelpers.InvokeOnControl(ComboBox3, Sub()

                                                          ComboBox3.SelectedItem = StringResolver.GetString(1216399747)

                                                      End Sub)

            Case Nothing

        End Select
    End Sub

    ''' <summary>
    ''' This runs after DoWork has finished, so IsBusy is false and RunWorkerAsync cannot throw
    ''' here. The flag is cleared before the restart so that a single queued change produces exactly
    ''' one extra run.
    ''' </summary>
    Private Sub BackgroundSelectLauncher_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundSelectLauncher.RunWorkerCompleted
        If RelanzarSeleccion Then
            RelanzarSeleccion = False
            BackgroundSelectLauncher.RunWorkerAsync()
        End If

    End Sub

    ''' <summary>
    ''' After confirmation, this follows the same steps as a failed load: load defaults, save, show
    ''' the error box if IsLoading is still true, then close. Answering No leaves the form open and
    ''' unchanged.
    ''' </summary>
    Private Sub BotonRestablecer_ItemClick(sender As Object, e As BackstageViewItemEventArgs) Handles BotonRestablecer.ItemClick
        If AppHelpers.ShowMessageBox(StringResolver.GetString(1216386786), StringResolver.GetString(1216401808), MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
            LauncherConfig.LoadDefaults()
            LauncherConfig.SaveConfigFile()
            If LauncherConfig.IsLoading = True Then
                AppHelpers.ShowMessageBox(StringResolver.GetString(1216400137), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' Both buttons pass UbicacionActualApp to Process.Start, which opens it through the shell. A
    ''' path that does not exist throws an exception, and no handler here catches it.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click, SimpleButton3.Click
        Process.Start(Form1.UbicacionActualApp)
    End Sub

    ''' <summary>
    ''' Reads from the 64-bit view of HKEY_LOCAL_MACHINE. A value in the base subkey names a child
    ''' key, and a value in that child key gives the home path, which is then extended with a
    ''' suffix. If a key is missing, OpenSubKey returns Nothing and the next GetValue throws
    ''' NullReferenceException. A missing value makes ToString throw instead.
    ''' </summary>
    Private Sub RutaJava()
        Dim regValue As String
        Dim JavaHome As String
        Dim SubKey As String

        'Definiendo Ruta de Registro Temporales (Son Necesarias)
        SubKey = StringResolver.GetString(1216386604)

        'Accediendo a la ruta
        Using regKey = Microsoft.Win32.RegistryKey.OpenBaseKey(
          RegistryHive.LocalMachine, RegistryView.Registry64).OpenSubKey(SubKey)

            'Obteniendo Version Java Instalada
            regValue = regKey.GetValue(StringResolver.GetString(1216386655)).ToString

            'Accediendo a la ruta del Java.exe
            Using regKey2 = regKey.OpenSubKey(regValue)

                JavaHome = regKey2.GetValue(StringResolver.GetString(1216386658)).ToString 'ver la ruta en donde se encuentra Java.exe obteniendo la direccion
                Form1.JavaRuta = JavaHome

            End Using
        End Using

        ' The suffix is appended after both registry keys are closed. For example, a home path H
        ' becomes H followed by the resolved suffix string.
        Form1.JavaRuta += Convert.ToString(StringResolver.GetString(1216386675))
    End Sub

    ''' <summary>
    ''' Fires on every change to JavaV, including when the load worker clears it. Text containing
    ''' the resolved marker clears Label28. Any other non-empty text sets the warning label and
    ''' shows a warning box, once for each such change.
    ''' </summary>
    Private Sub JavaV_EditValueChanged(sender As Object, e As EventArgs) Handles JavaV.EditValueChanged

        If JavaV.Text <> Nothing Then

            If JavaV.Text.Contains(StringResolver.GetString(1216397514)) Then
                AppHelpers.InvokeOnControl(Label28, Sub()

                                                        Label28.Text = Nothing

                                                    End Sub)
            Else
                AppHelpers.InvokeOnControl(Label28, Sub()

                                                        Label28.Text = StringResolver.GetString(1216406717)

                                                    End Sub)
                AppHelpers.ShowMessageBox(StringResolver.GetString(1216386438), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        End If
    End Sub


End Class
