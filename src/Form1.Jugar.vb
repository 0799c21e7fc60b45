' Finishes a launch after the BackgroundPlay worker completes, and handles files dropped on the
' pack panel. The completion handler first restores the instance buttons and reports any stored
' error. It may then open the pack updater. Next it picks a launcher by name, copies that
' launcher's files from RutaLanzadores into the selected pack folder and starts them. Last, it
' writes the play time into the pack's instance file and applies the post-launch behaviour
' setting. The handler reads form-wide fields filled by other code: ModpackPlay, Launcher,
' Launcher2, PackVersion, VersionActualPack and MsgError. Dropping files on the panel passes the
' last dropped path to FormInstantanea through AppState.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.ComponentModel
Imports DevExpress.Utils
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Rebar
Imports System.IO
Imports Newtonsoft.Json

Partial Public Class Form1
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerida por el Diseñador de Windows Forms

    Private Sub BackgroundPlay_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundPlay.RunWorkerCompleted
        ' The actions Iniciar disabled come back as the selected instance's folders allow.
        InstanciasBotones()
        ' In VB, comparing a String to Nothing with = is true for both Nothing and an empty
        ' string, so either one skips the message. A shown error is only a warning, and the rest
        ' of the handler still runs.
        If Not MsgError = Nothing Then
            AppHelpers.ShowMessageBox(MsgError, StringResolver.GetString(1216397574), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        ' Pack numbers above 20 end the handler here when iconoInstancia is not set. For example,
        ' ModpackPlay = 21 with iconoInstancia False shows a message, opens a resolved target with
        ' Process.Start and returns. No launcher runs and no play time is written.
        If ModpackPlay > 20 And Not iconoInstancia Then
            AppHelpers.ShowMessageBox(StringResolver.GetString(1216397600), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Process.Start(StringResolver.GetString(1216400709))
            Return
        End If

        ' The two Replace calls bind only to the second Format result, because member access binds
        ' tighter than &. The first formatted part and the separator therefore keep any characters
        ' those calls would strip.
        Dim DateTimeNow As String = Format(Now, StringResolver.GetString(1216397453)) & StringResolver.GetString(1216397445) & Format(Now, StringResolver.GetString(1216397468)).Replace(StringResolver.GetString(1216397460), Nothing).Replace(StringResolver.GetString(1216397484), Nothing)

        ' The pack folder is the app location, then a resolved segment, then the pack number. Pack
        ' 7 ends the path with "7".
        Dim carpetapack As String = UbicacionActualApp & StringResolver.GetString(1216401877) & ModpackPlay


        LauncherList.Clear()
        Dim json As String = carpetapack & StringResolver.GetString(1216397705)
        If My.Computer.FileSystem.FileExists(json) Then
            If Not PackVersion = Nothing Then
                Dim NumVersion As Version = New Version(PackVersion)
                Dim NumVersionActual As Version = New Version(VersionActualPack)
                ' Version.CompareTo compares each component as a number. So 1.2.10 against 1.2.9
                ' compares 10 with 9 and opens the updater, which a plain string comparison would
                ' not. The dialog is modal, so the launch waits until it closes.
                If NumVersion.CompareTo(NumVersionActual) > 0 Then
                    FormUpdaterModpack.ShowDialog()
                End If
            End If
        End If

        Try
            ' A marker file under the app folder gates a one-time check. When the marker is
            ' missing, the error output of RunCommandAndReadError is searched for a resolved
            ' substring, and a warning is shown if it is absent. The empty marker is then created
            ' so the check does not repeat. Any exception, including a failed create, is swallowed
            ' and the launch goes on.
            Dim UpdateDll As String = UbicacionActualApp & StringResolver.GetString(1216397476)
            If Not System.IO.File.Exists(UpdateDll) Then
                If Not AppHelpers.RunCommandAndReadError().Contains(StringResolver.GetString(1216397514)) Then
                    AppHelpers.ShowMessageBox(StringResolver.GetString(1216397529), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
                System.IO.File.Create(UpdateDll).Dispose()
            End If
        Catch ex As Exception

        End Try

        ' Launcher2 is a one-shot override: when set, it is used for this launch and cleared, so
        ' the next launch falls back to Launcher.
        If Launcher2 = Nothing Then
            LanzadorDefinitivo = Launcher
        Else
            LanzadorDefinitivo = Launcher2
            Launcher2 = Nothing
        End If

        ' Each named case copies files from RutaLanzadores into the pack folder, switches the
        ' working directory to a pack subfolder and starts the copied file. If the required source
        ' file is missing, BackgroundLauncherJson is started and the handler returns with a
        ' message. A name matching no case launches nothing but still records the play time below.
        Select Case LanzadorDefinitivo

            Case StringResolver.GetString(1216399915)
                If My.Computer.FileSystem.FileExists(RutaLanzadores & StringResolver.GetString(1216400765)) Then
                    Dim Argumento As String = StringResolver.GetString(1216413594) & carpetapack & StringResolver.GetString(1216413612)
                    Process.Start(UbicacionActualApp & StringResolver.GetString(1216413617), Argumento)
                Else
                    ' A busy worker is only asked to cancel, so a repeated missing-file hit while
                    ' it runs does not start a second run.
                    If BackgroundLauncherJson.IsBusy Then
                        BackgroundLauncherJson.CancelAsync()
                    Else
                        BackgroundLauncherJson.RunWorkerAsync()
                    End If
                    AppHelpers.ShowMessageBox(StringResolver.GetString(1216413664), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

            Case StringResolver.GetString(1216399948)
                If My.Computer.FileSystem.FileExists(RutaLanzadores & StringResolver.GetString(1216400558)) Then

                    ' The first copy has its own Try, so a failure there still lets the required
                    ' copy and start go ahead. Exceptions from the second copy are not caught in
                    ' this handler.
                    Try
                        Dim Version16 As String = RutaLanzadores & StringResolver.GetString(1216400558)
                        Dim DestinationVersion16 As String = carpetapack & StringResolver.GetString(1216413492)
                        My.Computer.FileSystem.CopyFile(Version16, DestinationVersion16, True)
                    Catch EX As Exception

                    End Try

                    Dim Lanzador As String = RutaLanzadores & StringResolver.GetString(1216413530)
                    Dim LanzadorDestination As String = carpetapack & StringResolver.GetString(1216413540)

                    My.Computer.FileSystem.CopyFile(Lanzador, LanzadorDestination, True)
                    ' SetCurrentDirectory changes the working directory of the whole process. The
                    ' started file and any relative paths resolved later in the app use the pack
                    ' subfolder.
                    Directory.SetCurrentDirectory(carpetapack & StringResolver.GetString(1216403910))
                    Process.Start(carpetapack & StringResolver.GetString(1216413540))
                Else
                    If BackgroundLauncherJson.IsBusy Then
                        BackgroundLauncherJson.CancelAsync()
                    Else
                        BackgroundLauncherJson.RunWorkerAsync()
                    End If
                    AppHelpers.ShowMessageBox(StringResolver.GetString(1216413664), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

            Case StringResolver.GetString(1216399956)
                If My.Computer.FileSystem.FileExists(RutaLanzadores & StringResolver.GetString(1216400583)) Then

                    ' Same steps as the previous case, with different source and destination
                    ' names.
                    Try
                        Dim VersionNewBat As String = RutaLanzadores & StringResolver.GetString(1216400583)
                        Dim DestinationVersion As String = carpetapack & StringResolver.GetString(1216413313)
                        My.Computer.FileSystem.CopyFile(VersionNewBat, DestinationVersion, True)
                    Catch EX As Exception

                    End Try

                    Dim Version As String = RutaLanzadores & StringResolver.GetString(1216413335)
                    Dim versionDestination As String = carpetapack & StringResolver.GetString(1216413361)
                    My.Computer.FileSystem.CopyFile(Version, versionDestination, True)
                    Directory.SetCurrentDirectory(carpetapack & StringResolver.GetString(1216403910))
                    Process.Start(carpetapack & StringResolver.GetString(1216413361))
                Else
                    If BackgroundLauncherJson.IsBusy Then
                        BackgroundLauncherJson.CancelAsync()
                    Else
                        BackgroundLauncherJson.RunWorkerAsync()
                    End If
                    AppHelpers.ShowMessageBox(StringResolver.GetString(1216413664), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

            Case StringResolver.GetString(1216399996)
                If My.Computer.FileSystem.FileExists(RutaLanzadores & StringResolver.GetString(1216400636)) Then

                    Try
                        Dim VersionNew16 As String = RutaLanzadores & StringResolver.GetString(1216400636)
                        Dim DestinationVersion16 As String = carpetapack & StringResolver.GetString(1216413402)
                        My.Computer.FileSystem.CopyFile(VersionNew16, DestinationVersion16, True)
                    Catch EX As Exception

                    End Try

                    Dim VersionMinecraft As String = RutaLanzadores & StringResolver.GetString(1216413411)
                    Dim Version16Destination As String = carpetapack & StringResolver.GetString(1216413193)
                    My.Computer.FileSystem.CopyFile(VersionMinecraft, Version16Destination, True)
                    Directory.SetCurrentDirectory(carpetapack & StringResolver.GetString(1216403910))
                    Process.Start(carpetapack & StringResolver.GetString(1216413193))
                Else
                    If BackgroundLauncherJson.IsBusy Then
                        BackgroundLauncherJson.CancelAsync()
                    Else
                        BackgroundLauncherJson.RunWorkerAsync()
                    End If
                    AppHelpers.ShowMessageBox(StringResolver.GetString(1216413664), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

            Case StringResolver.GetString(1216399747)
                ' This case reads the executable's file name from a text file in RutaLanzadores
                ' and copies that executable into the pack subfolder. A companion file is copied
                ' and started only when the name equals one of two resolved values. Any other name
                ' is copied, but nothing is started.
                If My.Computer.FileSystem.FileExists(RutaLanzadores & StringResolver.GetString(1216413214)) Then

                    Dim Ejecutable As String = AppHelpers.ReadFileText(RutaLanzadores & StringResolver.GetString(1216413214))

                    ' A missing named executable makes the handler return with a warning before
                    ' any copy or directory change.
                    If My.Computer.FileSystem.FileExists(RutaLanzadores & Ejecutable) Then

                        Dim LauncherPath As String = RutaLanzadores & Ejecutable
                        Dim LauncherPathCopy As String = carpetapack & StringResolver.GetString(1216403910) & Ejecutable
                        My.Computer.FileSystem.CopyFile(LauncherPath, LauncherPathCopy, True)

                        Directory.SetCurrentDirectory(carpetapack & StringResolver.GetString(1216403910))

                        If Ejecutable = StringResolver.GetString(1216413241) Then

                            Dim JavaWBatPath As String = RutaLanzadores & StringResolver.GetString(1216413291)
                            Dim JavaWBatPathCopy As String = carpetapack & StringResolver.GetString(1216413065)
                            My.Computer.FileSystem.CopyFile(JavaWBatPath, JavaWBatPathCopy, True)
                            Process.Start(carpetapack & StringResolver.GetString(1216413065))

                        ElseIf Ejecutable = StringResolver.GetString(1216413248) Then

                            Dim MinecraftBatPath As String = RutaLanzadores & StringResolver.GetString(1216413078)
                            Dim JMinecraftBatPath As String = carpetapack & StringResolver.GetString(1216413108)
                            My.Computer.FileSystem.CopyFile(MinecraftBatPath, JMinecraftBatPath, True)
                            Process.Start(carpetapack & StringResolver.GetString(1216413108))

                        End If

                    Else

                        AppHelpers.ShowMessageBox(StringResolver.GetString(1216413141), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return

                    End If

                Else

                    ' Unlike the other cases, a missing source file here only shows a message and
                    ' does not start BackgroundLauncherJson.
                    AppHelpers.ShowMessageBox(StringResolver.GetString(1216412940), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return

                End If

            ' Case Nothing also matches an empty launcher name, because VB string comparison
            ' treats Nothing and "" as equal. With no launcher set, the settings dialog opens and
            ' the launch stops.
            Case Nothing
                AppHelpers.ShowMessageBox(StringResolver.GetString(1216412976), StringResolver.GetString(1216401808), MessageBoxButtons.OK, MessageBoxIcon.Information)
                FormAjustes.ShowDialog()
                Return

        End Select


        Try
            ' The instance file is rewritten with only the three DatosInstancia keys, so any other
            ' keys it held are dropped. Creation date and developer are carried over and the
            ' last-played time is replaced. Any failure is ignored.
            Dim JsonDataLoad As ViewModelFactory.DatosInstancia = JsonConvert.DeserializeObject(Of ViewModelFactory.DatosInstancia)(AppHelpers.ReadFileText(carpetapack & StringResolver.GetString(1216413031)))
            ' jugado gets the stamp computed at the top of the handler, before the launcher was
            ' started.
            JsonDataLoad.jugado = DateTimeNow
            AppHelpers.WriteTextFile(carpetapack & StringResolver.GetString(1216413031), JsonConvert.SerializeObject(JsonDataLoad))
        Catch ex As Exception

        End Try

        ' When the second Comportamiento entry matches a resolved value, the form closes and End
        ' stops the application at once. The button image refresh below is then skipped.
        If Comportamiento(1) = StringResolver.GetString(1216399843) Then
            Me.Close()
            End
        End If

        ' The pack's button is looked up by the name "b_p" plus the pack number, for example b_p7
        ' for pack 7. Its Tag holds an image file path, which is reloaded onto the button through
        ' InvokeOnControl.
        ControlImagenSelec = Me.XtraScrollableControl1.Controls.Item("b_p" & ModpackPlay)
        If ControlImagenSelec.Tag IsNot Nothing Then AppHelpers.InvokeOnControl(ControlImagenSelec, Sub() ControlImagenSelec.Image = AppHelpers.LoadImageFile(ControlImagenSelec.Tag.ToString))

    End Sub

    Private Sub XtraScrollableControl1_DragDrop(sender As Object, e As DragEventArgs) Handles XtraScrollableControl1.DragDrop

        ' Cleared first, so a drop with no file list leaves no path from an earlier drop.
        AppState.LastSetting = Nothing
        Dim filepath() As String = e.Data.GetData(DataFormats.FileDrop)
        If filepath Is Nothing Then Return
        Dim path As String
        ' Each pass overwrites LastSetting, so only the last dropped path is kept. Dropping a.zip
        ' and b.zip leaves b.zip.
        For Each path In filepath
            AppState.LastSetting = path
        Next

        ' Previous import state is reset before FormInstantanea opens, so the dialog starts from the
        ' dropped path alone.
        AppState.LastSettingValue = Nothing
        ' Earlier import state is reset so FormInstantanea works only from the dropped path.
        AppState.LastFile = Nothing
        FormInstantanea.ShowDialog()
    End Sub

    ''' <summary>
    ''' Every drag entering the panel is offered a copy effect, and GroupControl1 shows the
    ''' drop-zone image. Exceptions from the image change are swallowed so the drag itself goes on.
    ''' </summary>
    Private Sub XtraScrollableControl1_DragEnter(sender As Object, e As DragEventArgs) Handles XtraScrollableControl1.DragEnter

        Try
            e.Effect = DragDropEffects.Copy
            AppHelpers.InvokeOnControl(GroupControl1, Sub() GroupControl1.ContentImage = ImageResources.DropZoneImage())
        Catch
        End Try

    End Sub

    Private Sub XtraScrollableControl1_DragLeave(sender As Object, e As EventArgs) Handles XtraScrollableControl1.DragLeave
        Try
            ' Clearing ContentImage removes the drop-zone image set in DragEnter.
            AppHelpers.InvokeOnControl(GroupControl1, Sub() GroupControl1.ContentImage = Nothing)
        Catch
        End Try
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components holds the designer-created non-control components and is disposed only on an
        ' explicit Dispose call. The base form then releases its own resources.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
