' Creates a numbered backup copy in two background steps and then shows it as a tile on the main
' form. The load handler starts the first worker, which reserves a free index and derives the
' target paths into AppState. Its completion handler checks those values and starts the second
' worker, which copies the source folder, optionally copies versions and saves and writes an icon,
' then writes the JSON description files. AppState carries all data between the steps, and
' LastPath doubles as the error channel: Nothing means success, and any text is shown to the user
' and ends the form.
Imports Newtonsoft.Json.Linq

Public Class FormInstantanea
    ''' <summary>
    ''' Puts the form into its waiting look and clears the main form's group image before starting
    ''' the first worker; the worker events chain the rest of the work.
    ''' </summary>
    Private Sub FormInstantanea_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AppHelpers.InvokeOnControl(Etiqueta1, Sub() Etiqueta1.Text = "Por favor, espera unos segundos...")
        AppHelpers.InvokeOnControl(Boton1, Sub() Boton1.Image = ImageResources.Espera)
        AppHelpers.InvokeOnControl(Form1.GroupControl1, Sub() Form1.GroupControl1.ContentImage = Nothing)
        Try
            If BackgroundWorker1.IsBusy = True Then
                BackgroundWorker1.CancelAsync()
            End If
            BackgroundWorker1.RunWorkerAsync()
        Catch
        End Try
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Both values are reset for each run: LastPath must start as Nothing because every later
        ' step treats any text in it as an error, and LastName keeps this text unless the second
        ' worker sets a chosen name.
        AppState.LastPath = Nothing
        AppState.LastName = "No se encuentran versiones disponibles"
        Dim indexe As Integer = AppHelpers.FindFreeFolderIndex
        ' An index of 0 is how FindFreeFolderIndex reports that no slot is left; the message is
        ' stored in LastPath so the completion handler shows it and closes the form.
        If indexe = 0 Then
            AppState.LastPath = "Has alcanzado el máximo de versiones."
            Exit Sub
        End If
        AppState.LastIndex = indexe
        ' All three paths end in the same index, so with index 3 each is the app location, a
        ' resolved fragment and "3"; LastVersion and LastTag are built identically, so when
        ' BorraCarpetas removes LastTag it removes the copy target.
        AppState.LastVersion = Form1.UbicacionActualApp & StringResolver.GetString(1216401877) & indexe
        AppState.LastTag = Form1.UbicacionActualApp & StringResolver.GetString(1216401877) & indexe
        AppState.LastFolder = Form1.UbicacionActualApp & StringResolver.GetString(1216400024) & indexe
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' The checks run in this order: missing source setting, then an error from the first
        ' worker, then whether the source folder still exists on disk; each failure closes the
        ' form without starting the copy.
        If AppState.LastSetting = Nothing Then
            AppHelpers.ShowMessageBox("La carpeta de la versión desapareció. Crea de nuevo la copia de seguridad.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If

        If AppState.LastPath <> Nothing Then
            AppHelpers.ShowMessageBox(AppState.LastPath, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If

        If IO.Directory.Exists(AppState.LastSetting) = True Then
            If BackgroundWorker2.IsBusy = True Then
                BackgroundWorker2.CancelAsync()
            End If
            BackgroundWorker2.RunWorkerAsync()
        Else
            AppHelpers.ShowMessageBox("La carpeta de la versión desapareció. Actualizala de nuevo y asínctrona.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If
    End Sub

    Private Sub BackgroundWorker2_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        ' The timestamp is taken before copying, so Registro.json records when the backup started,
        ' not when it finished.
        Dim stringtime As String = Format(Now(), "dd/MM/yyyy") & " " & Format(Now(), "hh:mm:ss").Replace("a. m.", "").Replace("p. m.", "")
        Try
            ' If copying fails, the reserved folders are removed and the error text goes to
            ' LastPath for the completion handler.
            My.Computer.FileSystem.CopyDirectory(AppState.LastSetting, AppState.LastVersion)
        Catch ex As Exception
            AppState.LastPath = ex.Message & ". La carpeta de la versión desapareció, actualizala de nuevo."
            BorraCarpetas()
            Exit Sub
        End Try
        Try
            ' Any previous description file in LastFolder is removed so the one written below
            ' replaces it.
            If My.Computer.FileSystem.FileExists(AppState.LastFolder & StringResolver.GetString(1216399603)) Then
                System.IO.File.Delete(AppState.LastFolder & StringResolver.GetString(1216399603))
            End If

            ' With no chosen name the backup is named after its index, for example "Copia de
            ' seguridad 3", and LastName keeps the text set by the first worker, so no icon is
            ' written and the tile lookup searches for that text.
            If AppState.LastSettingValue = Nothing Then
                AppState.LastSettingValue = "Copia de seguridad " & AppState.LastIndex
                Dim Comportamente = New Dictionary(Of String, String) From {
                    {"Command Parameters", "Command Parameters"}
                }
                AnalyticsReporter.SendEvent("Creando Copia de seguridad", Comportamente)
            Else
                Dim Comportamente = New Dictionary(Of String, String) From {
                    {AppState.LastSettingValue, AppState.LastUrl}
                }
                AnalyticsReporter.SendEvent("Creando Copia de seguridad", Comportamente)

                ' CopiaVersions and ImportInstallations report problems only through LastPath,
                ' which is checked right after both.
                CopiaVersions()

                ProfileWriter.ImportInstallations(AppState.LastTag & "\.minecraft")

                If AppState.LastPath <> Nothing Then
                    BorraCarpetas()
                    Exit Sub
                Else
                    ' Spaces become underscores, so "Copia de seguridad 3" is saved as
                    ' "Copia_de_seguridad_3" plus LastNote in the icon library, where the tile
                    ' lookup searches for LastName & ".*".
                    IO.Directory.CreateDirectory(Form1.UbicacionActualApp & "\images\icon")
                    ' Written through a file stream: Image.Save(path) of Mono's GDI+ takes the
                    ' backslashes of the path literally.
                    Using imagen As New IO.MemoryStream()
                        AppState.LastImage.Save(imagen, Drawing.Imaging.ImageFormat.Png)
                        IO.File.WriteAllBytes(Form1.UbicacionActualApp & "\images\icon\" & AppState.LastSettingValue.Replace(" "c, "_"c) & AppState.LastNote, imagen.ToArray())
                    End Using
                    AppState.LastName = AppState.LastSettingValue.Replace(" "c, "_"c)
                    ' The LastUrl value is appended only once: a name "Mundo" with LastUrl "X"
                    ' becomes "Mundo de X", while a name already containing "X" stays as it is.
                    If Not AppState.LastSettingValue.Contains(AppState.LastUrl) Then
                        AppState.LastSettingValue = AppState.LastSettingValue & " de " & AppState.LastUrl
                    End If
                End If
            End If

            ' Nombre is the display name, and Icono is the file-name stem the tile lookup uses to
            ' find the saved icon.
            Dim objectoAjustes As New ViewModelFactory.ClassInfoInsta With {.Nombre = AppState.LastSettingValue, .Icono = AppState.LastName}

            IO.Directory.CreateDirectory(AppState.LastFolder)

            AppHelpers.WriteTextFile(AppState.LastFolder & StringResolver.GetString(1216399603), Newtonsoft.Json.JsonConvert.SerializeObject(objectoAjustes))

            ' Registro.json starts with the start time, a fixed size text and CopiandoInfo set to
            ' False.
            Dim objectoAjustes2 As JObject = New JObject()
            objectoAjustes2("TiempoSS") = stringtime
            objectoAjustes2("TamanoSS") = "&H0,00 KB&H"
            objectoAjustes2("CopiandoInfo") = False
            AppHelpers.WriteTextFile(AppState.LastVersion & "\Registro.json", objectoAjustes2.ToString())

        Catch ex As Exception

            ' Any failure while writing names, icons or JSON discards both folders, so no
            ' half-written backup is left for the tile list.
            BorraCarpetas()
            AppState.LastPath = ex.Message & ". Vuelvelo a intentar."
        End Try
    End Sub

    Private Sub BackgroundWorker2_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        ' The tile controls are found by name, "b_p" and "l_p" followed by the index reserved by
        ' the first worker, so with index 3 they are b_p3 and l_p3.
        Dim Picture As DevExpress.XtraEditors.PictureEdit = Form1.XtraScrollableControl1.Controls.Item("b_p" & AppState.LastIndex)
        Dim Caption As DevExpress.XtraEditors.LabelControl = Form1.XtraScrollableControl1.Controls.Item("l_p" & AppState.LastIndex)

        ' An error from the second worker closes the form before any tile is touched.
        If AppState.LastPath <> Nothing Then
            AppHelpers.ShowMessageBox(AppState.LastPath, "Hay un fallo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If
        Try

            Dim archivos As String() = If(IO.Directory.Exists(Form1.UbicacionActualApp & "\images\icon"), IO.Directory.GetFiles(Form1.UbicacionActualApp & "\images\icon", AppState.LastName & ".*"), New String() {})
            ' With no preview file (a backup without a chosen name) the tile shows the default image.
            Dim FilePath As String = If(archivos.Length > 0, archivos(0), Nothing)
            AppHelpers.InvokeOnControl(Picture, Sub() Picture.Image = If(FilePath = Nothing, My.Resources.Imagenn0, AppHelpers.LoadImageFile(FilePath)))
            ' Tag holds the icon path, or Nothing when the default image is shown.
            AppHelpers.InvokeOnControl(Picture, Sub() Picture.Tag = FilePath)
            AppHelpers.InvokeOnControl(Picture, Sub() Picture.Visible = True)
            AppHelpers.InvokeOnControl(Picture, Sub() Picture.Select())

            AppHelpers.InvokeOnControl(Caption, Sub() Caption.Text = AppState.LastSettingValue)
            AppHelpers.InvokeOnControl(Caption, Sub() Caption.Visible = True)

            AppHelpers.InvokeOnControl(Etiqueta1, Sub() Etiqueta1.Text = "Por favor, espera unos segundos...")
            AppHelpers.InvokeOnControl(Boton1, Sub() Boton1.Image = ImageResources.Cargando)

            Me.Hide()

            ' The completion message appears only when this behaviour flag is set in the settings.
            If Form1.Comportamiento(7) = StringResolver.GetString(1216399843) Then
                AppHelpers.ShowMessageBox("La copia de seguridad está terminada.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.None)
            End If

            Me.Close()

        Catch X As Exception
            AppHelpers.ShowMessageBox(X.Message, "Algo a fallado", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Copies the selected version folder (LastFile), the folder named by LastUrl and the saves
    ''' folder from LastStatus into the backup, overwriting existing files. A missing source folder
    ''' sets the same message in LastPath but does not stop the remaining copies. An empty
    ''' LastStatus or any exception also ends up in LastPath, which the caller checks afterwards.
    ''' </summary>
    Private Sub CopiaVersions()
        Try
            If AppState.LastStatus <> Nothing Then
                If My.Computer.FileSystem.DirectoryExists(AppState.LastStatus & Form1.CarpetaVersion & AppState.LastFile) Then
                    My.Computer.FileSystem.CopyDirectory(AppState.LastStatus & Form1.CarpetaVersion & AppState.LastFile, AppState.LastVersion & Form1.CarpetaVersion & AppState.LastFile, True)
                Else
                    AppState.LastPath = "¡Algo ha ido muy mal! Por favor, verifica que no te falte la versión seleccionada en la copia de seguridad."
                End If
                If My.Computer.FileSystem.DirectoryExists(AppState.LastStatus & Form1.CarpetaVersion & AppState.LastUrl) Then
                    My.Computer.FileSystem.CopyDirectory(AppState.LastStatus & Form1.CarpetaVersion & AppState.LastUrl, AppState.LastVersion & Form1.CarpetaVersion & AppState.LastUrl, True)
                Else
                    AppState.LastPath = "¡Algo ha ido muy mal! Por favor, verifica que no te falte la versión seleccionada en la copia de seguridad."
                End If
                If My.Computer.FileSystem.DirectoryExists(AppState.LastStatus & "\.minecraft\saves") Then
                    My.Computer.FileSystem.CopyDirectory(AppState.LastStatus & "\.minecraft\saves", AppState.LastVersion & "\.minecraft\saves", True)
                Else
                    AppState.LastPath = "¡Algo ha ido muy mal! Por favor, verifica que no te falte la versión seleccionada en la copia de seguridad."
                End If
            Else
                AppState.LastPath = "¡Algo ha ido muy mal! Por favor, verifica que no te falte la versión seleccionada en la copia de seguridad."
            End If
        Catch ex As Exception
            AppState.LastPath = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Removes both the description folder and the copy folder through AppHelpers; each failure
    ''' path of the second worker calls this.
    ''' </summary>
    Private Sub BorraCarpetas()
        AppHelpers.DeleteDirectoryToRecycleBin(AppState.LastFolder)
        AppHelpers.DeleteDirectoryToRecycleBin(AppState.LastTag)
    End Sub
End Class
