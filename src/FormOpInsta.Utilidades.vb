' Handles the button, worker and closing events of an instance form: uploading a chosen screenshot
' file, opening or deleting files in an instance subfolder, and toggling a developer flag that
' renames listed mod files. Buttons set shared fields such as NombreScreen and UrlScreen, then
' start a BackgroundWorker for the slow work. Each worker's completion handler reads those fields
' back and re-enables the controls that were disabled. The developer toggle flips Form1.InstaDev
' first; BackgroundDev then renames files and saves the flag to JSON, and its completion restarts
' BackgroundWorker2. The remaining helpers format byte counts, build empty DataTables and total
' directory sizes.
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class FormOpInsta
    Inherits XtraForm

    ''' <summary>
    ''' In VB both Nothing and an empty string compare equal to Nothing, so no upload starts until a
    ''' file name is chosen. UrlScreen is cleared first so the completion handler shows a dialog
    ''' only when this upload sets a new link.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        If Not NombreScreen = Nothing Then
            UrlScreen = Nothing
            ' Upload, delete and gallery selection stay disabled while the worker runs, so
            ' NombreScreen cannot change under it; the completion handler turns them back on.
            AppHelpers.InvokeOnControl(SimpleButton1, Sub() SimpleButton1.Enabled = False)
            AppHelpers.InvokeOnControl(SimpleButton4, Sub() SimpleButton4.Enabled = False)
            AppHelpers.InvokeOnControl(GalleryControl1, Sub() GalleryControl1.Enabled = False)
            AppHelpers.InvokeOnControl(PictureGif, Sub() PictureGif.Visible = True)
            If BackgroundWorker4.IsBusy Then
                BackgroundWorker4.CancelAsync()
            End If
            BackgroundWorker4.RunWorkerAsync()
        End If
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' The folder path is built by plain concatenation onto InstanciaSelec, and the same
        ' expression names the folder that the delete and upload paths use.
        Dim id As String = InstanciaSelec & StringResolver.GetString(1216473381)
        ' Process.Start on a directory path opens it in the shell; creating the folder first keeps
        ' that call from failing when the folder is absent.
        If FileIO.FileSystem.DirectoryExists(id) Then
            Process.Start(id)
        Else
            Directory.CreateDirectory(id)
            Process.Start(id)
        End If
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Try
            If Not NombreScreen = Nothing Then
                ' Only an existing file is deleted. NombreScreen is cleared afterwards, so later
                ' upload or delete clicks do nothing until another file is chosen; any IO error is
                ' shown with its message instead.
                If FileIO.FileSystem.FileExists(Path.Combine(InstanciaSelec & StringResolver.GetString(1216473381), NombreScreen)) Then
                    File.Delete(Path.Combine(InstanciaSelec & StringResolver.GetString(1216473381), NombreScreen))
                    NombreScreen = Nothing
                End If
            End If
        Catch ex As Exception
            AppHelpers.ShowMessageBox(StringResolver.GetString(1216358952) & ex.Message, StringResolver.GetString(1216473440), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub BackgroundWorker4_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker4.DoWork
        ' Any failure in the upload, including a missing file or a failed request, is swallowed
        ' here. That leaves UrlScreen as Nothing, so the completion handler skips the clipboard
        ' and the dialog.
        Try : PostToImgur(Path.Combine(InstanciaSelec & StringResolver.GetString(1216473381), NombreScreen), StringResolver.GetString(1216473231)) : Catch : End Try
    End Sub

    Private Sub BackgroundWorker4_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker4.RunWorkerCompleted
        ' UrlScreen is set by PostToImgur on the worker thread; this handler runs after DoWork has
        ' finished, so it sees the final value.
        If Not UrlScreen = Nothing Then
            Clipboard.Clear()
            Clipboard.SetText(UrlScreen)
            FormImgur.ShowDialog()
        End If

        ' Controls are re-enabled whether or not the upload succeeded.
        AppHelpers.InvokeOnControl(SimpleButton1, Sub() SimpleButton1.Enabled = True)
        AppHelpers.InvokeOnControl(SimpleButton4, Sub() SimpleButton4.Enabled = True)
        AppHelpers.InvokeOnControl(GalleryControl1, Sub() GalleryControl1.Enabled = True)
        AppHelpers.InvokeOnControl(PictureGif, Sub() PictureGif.Visible = False)
    End Sub

    Private Sub FormOpInsta_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' When GuardarCambios is set, answering No cancels the close and leaves every worker
            ' running.
            If GuardarCambios Then
                If AppHelpers.ShowMessageBox(StringResolver.GetString(1216473237), StringResolver.GetString(1216401808), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
            ' CancelAsync only sets CancellationPending; each worker stops early only if its own
            ' DoWork checks that flag.
            If BackgroundWorker1.IsBusy Then
                BackgroundWorker1.CancelAsync()
            End If
            If BackgroundWorker2.IsBusy Then
                BackgroundWorker2.CancelAsync()
            End If
            If BackgroundWorker3.IsBusy Then
                BackgroundWorker3.CancelAsync()
            End If
            If BackgroundWorker4.IsBusy Then
                BackgroundWorker4.CancelAsync()
            End If
            If BackgroundWorker5.IsBusy Then
                BackgroundWorker5.CancelAsync()
            End If
            If BackgroundWorker6.IsBusy Then
                BackgroundWorker6.CancelAsync()
            End If
            If BackgroundWorker7.IsBusy Then
                BackgroundWorker7.CancelAsync()
            End If
            If BackgroundWorker8.IsBusy Then
                BackgroundWorker8.CancelAsync()
            End If
            If BackgroundWorker9.IsBusy Then
                BackgroundWorker9.CancelAsync()
            End If
            ' Errors while stopping workers or updating presence are swallowed so that the form
            ' still closes.
            AppHelpers.UpdatePresence(StringResolver.GetString(1216385870))
        Catch
        End Try
    End Sub

    Private Sub BotonDev_Click(sender As Object, e As EventArgs) Handles BotonDev.Click
        ' Custom is True, so Case Custom matches when Form1.InstaDev is already on, and the click
        ' turns it off without asking; turning it on needs a Yes answer.
        Dim Custom As Boolean = True
        AppHelpers.InvokeOnControl(BotonDev, Sub() BotonDev.Enabled = False)
        Select Case Form1.InstaDev
            Case Custom
                ' The flag is changed before BackgroundDev runs because DoWork reads
                ' Form1.InstaDev to choose the rename direction and writes it into the saved JSON.
                Form1.InstaDev = False
                AppHelpers.InvokeOnControl(BotonDev, Sub() BotonDev.ImageOptions.Image = ImageResources.InsertImage)
            Case False
                If AppHelpers.ShowMessageBox(StringResolver.GetString(1216473283), StringResolver.GetString(1216401808), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Form1.InstaDev = True
                    AppHelpers.InvokeOnControl(BotonDev, Sub() BotonDev.ImageOptions.Image = ImageResources.InsertImage_2)
                Else
                    ' On a No answer the button is re-enabled and the worker is not started, so
                    ' nothing on disk changes.
                    AppHelpers.InvokeOnControl(BotonDev, Sub() BotonDev.Enabled = True)
                    Exit Sub
                End If
        End Select

        If BackgroundDev.IsBusy Then
            BackgroundDev.CancelAsync()
        End If
        BackgroundDev.RunWorkerAsync()
    End Sub

    Private Sub BackgroundDev_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundDev.DoWork
        Dim Custom As Boolean = True
        Try
            ' xx names a file whose text is appended to Form1.JsonIndividual to form the download
            ' address. Without that file no mods are renamed, but the instance JSON below is still
            ' written.
            Dim xx As String = InstanciaSelec & StringResolver.GetString(1216397705)
            If FileIO.FileSystem.FileExists(xx) Then
                Dim jsonsoyinsta As String = AppHelpers.ReadFileText(xx)
                Dim JsonVersionApp As String = AppHelpers.ReadFileText(InstanciaSelec & StringResolver.GetString(1216397728))
                Dim TextoUrl As String = AppHelpers.DownloadText(Form1.JsonIndividual & jsonsoyinsta)
                ' An empty download, or text equal to the resolved sentinel string, skips all
                ' renaming.
                If TextoUrl <> Nothing And TextoUrl <> StringResolver.GetString(1216397776) Then
                    Dim JSONLegacy As ViewModelFactory.UpdateModpack = JsonConvert.DeserializeObject(Of ViewModelFactory.UpdateModpack)(TextoUrl)
                    For Each Versiones As ViewModelFactory.Versiones In JSONLegacy.versiones
                        ' Only version entries whose version equals the text of the local version
                        ' file are applied; with no match nothing is renamed.
                        If Versiones.version = JsonVersionApp Then
                            For Each Mods As ViewModelFactory.Devmods In Versiones.dev
                                Try
                                    Dim CarpetaMods As String = InstanciaSelec & StringResolver.GetString(1216473142)
                                    ' Mods.nombre comes from downloaded JSON, so a name that
                                    ' resolves outside CarpetaMods, for example one containing
                                    ' ..\, is skipped before any move.
                                    If Not RutaDentroDe(CarpetaMods, CarpetaMods & Mods.nombre) Then Continue For
                                    Select Case Form1.InstaDev
                                        ' With developer mode on, a file carrying the extra suffix
                                        ' is renamed back to the bare name; with it off, the bare
                                        ' file gets the suffix. MoveFile overwrites an existing
                                        ' target, and a failure on one mod is swallowed so the
                                        ' rest still run.
                                        Case Custom
                                            Dim UrlModDesc As String = InstanciaSelec & StringResolver.GetString(1216473142) & Mods.nombre & StringResolver.GetString(1216474488)
                                            If FileIO.FileSystem.FileExists(UrlModDesc) Then
                                                FileIO.FileSystem.MoveFile(UrlModDesc, InstanciaSelec & StringResolver.GetString(1216473142) & Mods.nombre, True)
                                            End If
                                        Case False
                                            Dim UrlModAct As String = InstanciaSelec & StringResolver.GetString(1216473142) & Mods.nombre
                                            If FileIO.FileSystem.FileExists(UrlModAct) Then
                                                FileIO.FileSystem.MoveFile(UrlModAct, InstanciaSelec & StringResolver.GetString(1216473142) & Mods.nombre & StringResolver.GetString(1216474488), True)
                                            End If
                                    End Select
                                Catch : End Try
                            Next
                        End If
                    Next
                End If
            End If
            ' The instance record is rewritten with the current creado, jugado and developer
            ' values whether or not any mod was moved.
            Dim jso As New ViewModelFactory.DatosInstancia With {.creado = Form1.InstaCreado, .jugado = Form1.InstaJugado, .developer = Form1.InstaDev}
            AppHelpers.WriteTextFile(InstanciaSelec & StringResolver.GetString(1216413031), JsonConvert.SerializeObject(jso))
        Catch
        End Try
    End Sub

    Private Sub BackgroundDev_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundDev.RunWorkerCompleted
        AppHelpers.InvokeOnControl(BotonDev, Sub() BotonDev.Enabled = True)
        ' RunWorkerAsync throws while a worker is busy. So after asking BackgroundWorker2 to
        ' cancel, this loop pumps messages until the worker has really stopped, then starts it
        ' again so it runs after the renames.
        If BackgroundWorker2.IsBusy Then
            BackgroundWorker2.CancelAsync()
        End If
        Do While BackgroundWorker2.IsBusy : Application.DoEvents() : Loop
        BackgroundWorker2.RunWorkerAsync()
    End Sub

    Private Function RutaDentroDe(ByVal carpeta As String, ByVal ruta As String) As Boolean
        ' Both paths go through GetFullPath, which resolves . and .. segments, before the prefix
        ' test.
        Dim baseCompleta As String = Path.GetFullPath(carpeta)
        ' The trailing separator stops a sibling such as C:\inst\mods2\a.jar from matching the
        ' folder C:\inst\mods; with it, only paths under C:\inst\mods\ pass. The comparison
        ' ignores case.
        If Not baseCompleta.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
            baseCompleta &= Path.DirectorySeparatorChar
        End If
        Return Path.GetFullPath(ruta).StartsWith(baseCompleta, StringComparison.OrdinalIgnoreCase)
    End Function

    Private Function checkIfValueIsDecimal(ByVal value As String) As String
        ' The format applied depends on whether the text contains the resolved marker. The value
        ' is parsed with CDbl, so parsing follows the current culture.
        If value.Contains(StringResolver.GetString(1216404196)) Then
            Return CDbl(value).ToString(StringResolver.GetString(1216477486))
        End If
        Return CDbl(value).ToString(StringResolver.GetString(1216477501))
    End Function

    Private Function roundObjectSize(ByVal ObjectSize As String) As String
        ' BYTE_AS_KB divides by 1 so that the byte band has the same shape as the other bands.
        Const BYTE_AS_KB As Integer = 1
        Const KB_AS_BYTES As Integer = 1024
        Const MB_AS_BYTES As Integer = 1048576
        Const GB_AS_BYTES As Integer = 1073741824
        Const TB_AS_BYTES As Long = 1099511627776
        Const PB_AS_BYTES As Long = 1125899906842624

        ' Each band divides by its unit and tests the value against 1000. For example,
        ' 1536 bytes gives 1.5 in the KB band. 1,024,000 bytes gives exactly 1000 KB, so it takes
        ' the fixed text instead. Sizes of 1 PB or more, and negatives, match no Case and come
        ' back as the raw byte text.
        Dim CurrentSize As Long = ObjectSize
        Select Case CurrentSize
            Case 0 To (KB_AS_BYTES - 1)
                If CDec(ObjectSize) / BYTE_AS_KB < 1000 Then
                    ' Values in this band are below 1024, so CInt cannot overflow, and dividing by
                    ' 1 leaves the count unchanged.
                    ObjectSize = CStr(CInt(ObjectSize) / 1) & StringResolver.GetString(1216477512)
                Else
                    ObjectSize = StringResolver.GetString(1216477511)
                End If
            Case KB_AS_BYTES To (MB_AS_BYTES - 1)
                If CDec(ObjectSize) / KB_AS_BYTES < 1000 Then
                    ' For 1536 bytes the quotient is 1.5; its text goes to checkIfValueIsDecimal,
                    ' which picks the format, and then the unit text is appended.
                    ObjectSize = checkIfValueIsDecimal(CStr(CDec(ObjectSize) / KB_AS_BYTES)) & StringResolver.GetString(1216477525)
                Else
                    ObjectSize = StringResolver.GetString(1216477551)
                End If
            Case MB_AS_BYTES To (GB_AS_BYTES - 1)
                If CDec(ObjectSize) / MB_AS_BYTES < 1000 Then
                    ObjectSize = checkIfValueIsDecimal(CStr(CDec(ObjectSize) / MB_AS_BYTES)) & StringResolver.GetString(1216477565)
                Else
                    ObjectSize = StringResolver.GetString(1216477559)
                End If
            Case GB_AS_BYTES To (TB_AS_BYTES - 1)
                If CDec(ObjectSize) / GB_AS_BYTES < 1000 Then
                    ObjectSize = checkIfValueIsDecimal(CStr(CDec(ObjectSize) / GB_AS_BYTES)) & StringResolver.GetString(1216410039)
                Else
                    ObjectSize = StringResolver.GetString(1216477317)
                End If
            Case TB_AS_BYTES To (PB_AS_BYTES - 1)
                If CDec(ObjectSize) / TB_AS_BYTES < 1000 Then
                    ObjectSize = checkIfValueIsDecimal(CStr(CDec(ObjectSize) / TB_AS_BYTES)) & StringResolver.GetString(1216477331)
                Else
                    ObjectSize = StringResolver.GetString(1216477357)
                End If
        End Select
        Return ObjectSize
    End Function

    Private Function GetData() As DataTable
        Dim dt As New DataTable
        ' Column names match those in GetData3; only the first column differs, holding an Image
        ' here and a String there. Both tables are returned with no rows.
        dt.Columns.Add(StringResolver.GetString(1216359659), GetType(Image))
        dt.Columns.Add(StringResolver.GetString(1216359673), GetType(String))
        dt.Columns.Add(StringResolver.GetString(1216359671), GetType(String))
        Return dt
    End Function

    Private Function GetData3() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add(StringResolver.GetString(1216359659), GetType(String))
        dt.Columns.Add(StringResolver.GetString(1216359673), GetType(String))
        dt.Columns.Add(StringResolver.GetString(1216359671), GetType(String))
        Return dt
    End Function

    Private Function PostToImgur(ByVal imagFilePath As String, ByVal apiKey As String) As String
        'Read image bytes and convert to string
        Dim fileStream As FileStream = File.OpenRead(imagFilePath)
        ' The buffer is sized from the stream length and filled with a single Read, then the whole
        ' file is Base64 encoded in memory.
        Dim bytes As Byte() = New Byte(fileStream.Length - 1) {}
        fileStream.Read(bytes, 0, bytes.Length)
        fileStream.Close()
        Dim imageString As String = Convert.ToBase64String(bytes)
        Dim builder As StringBuilder = New StringBuilder()

        ' The Base64 text is escaped in pieces of at most 32766 characters, the longest input
        ' Uri.EscapeDataString accepts on .NET Framework. For 70000 characters the pieces are
        ' 32766, 32766 and 4468.
        For i As Integer = 0 To imageString.Length - 1 Step 32766
            builder.Append(Uri.EscapeDataString(imageString.Substring(i, Math.Min(32766, imageString.Length - i))))
        Next

        ' The body is form text made of a resolved prefix, the apiKey, a second resolved piece and
        ' then the escaped image.
        Dim postData As String = StringResolver.GetString(1216473182) & apiKey & StringResolver.GetString(1216473195) + builder.ToString()

        'Send request to Imgur
        Dim request As HttpWebRequest = CType((WebRequest.Create(StringResolver.GetString(1216472964))), HttpWebRequest)
        request.Method = StringResolver.GetString(1216403998)
        request.ContentType = StringResolver.GetString(1216473016)
        ' Disabling Expect100Continue sends the body at once instead of waiting for a 100 Continue
        ' reply from the server.
        request.ServicePoint.Expect100Continue = False
        request.Headers(StringResolver.GetString(1216473040)) = StringResolver.GetString(1216473060)
        Dim requestWriter As StreamWriter = New StreamWriter(request.GetRequestStream())
        requestWriter.Write(postData)
        requestWriter.Close()

        Dim jsonResponse As String
        ' GetResponse throws for error status codes. That exception reaches
        ' BackgroundWorker4_DoWork, where it is swallowed.
        Using webResponse As WebResponse = request.GetResponse()
            Dim responseStream As Stream = webResponse.GetResponseStream()
            Using responseReader As StreamReader = New StreamReader(responseStream)
                'Handle the response from Imgur
                jsonResponse = responseReader.ReadToEnd()
            End Using
        End Using
        ' Only data.link is kept from the JSON reply. It is stored in the shared UrlScreen, which
        ' the completion handler copies to the clipboard.
        Dim response As ViewModelFactory.ImgurAPI = JsonConvert.DeserializeObject(Of ViewModelFactory.ImgurAPI)(jsonResponse)
        UrlScreen = response.data.link
    End Function

    Public Function GetDirectorySize(ByVal path As String, Optional ByVal recurse As Boolean = False) As Long
        Dim bytesCount As Long = 0
        ' Only the files directly in path are counted here; subfolders are added below when
        ' recurse is True.
        Dim ArrayFiles As String() = IO.Directory.GetFiles(path)
        Parallel.For(0, ArrayFiles.Length, Sub(i)
                                               Dim FInfo As IO.FileInfo = New IO.FileInfo(ArrayFiles(i))
                                               Dim IntSize As Long = FInfo.Length
                                               ' The loop body runs on several threads at once, so
                                               ' sizes are added with Interlocked.Add rather than
                                               ' +=.
                                               System.Threading.Interlocked.Add(bytesCount, IntSize)
                                           End Sub)
        If (recurse) Then
            Dim subfolders As String() = IO.Directory.GetDirectories(path)
            Dim track_size As Long = 0
            Parallel.For(0, subfolders.Length, Function(i)
                                                   ' Subfolders marked as reparse points, such as
                                                   ' junctions and symbolic links, are not entered.
                                                   ' This avoids counting a target twice or following a
                                                   ' link loop.
                                                   If (File.GetAttributes(subfolders(i)) And FileAttributes.ReparsePoint) <> FileAttributes.ReparsePoint Then
                                                       Interlocked.Add(track_size, GetDirectorySize(subfolders(i), True))
                                                       Return track_size
                                                   Else
                                                       Return bytesCount
                                                   End If
                                               End Function)
            ' The subfolder total is added once, after all parallel calls finish, because
            ' Parallel.For returns only when every iteration is done.
            Threading.Interlocked.Add(bytesCount, track_size)
        End If
        Return bytesCount
    End Function

End Class
