Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Net.NetworkInformation
Imports System.Runtime.CompilerServices
Imports System.Security.Cryptography
Imports System.Text
Imports Ionic.Zip
Imports Microsoft.VisualBasic.FileIO

''' <summary>
''' Shared helpers of every form: UI-thread calls, messages, files, downloads, hashes and the
''' values the forms hand to each other.
''' </summary>
Module AppHelpers
    ' Values handed between the forms. ActivationKey, ProductName, ProductVersion and ProductId
    ' carry the pack links link1, link2, Up1 and Up2 (Form1.BackgroundPlay).
    Public ActivationKey As String
    Public ProductName As String
    Public ProductVersion As String
    Public ProductId As String
    Public AuthorizedUser As String
    ' The text FormPassword shows; ResponseType is what the user typed there (Nothing when it
    ' was closed without the button).
    Public AuthorizedEmail As String
    Public ResponseType As String
    ' Nothing after a successful ActivateLicenseAsync, otherwise the reason it failed.
    Public StatusMessage As String
    Public PendingPassword As String

    Public IsOnline As Boolean = False

    Private Presence As DiscordRPC.DiscordRpcClient

    ''' <summary>
    ''' Runs the action on the control's UI thread and returns once it has run.
    ''' </summary>
    <Extension()>
    Public Sub InvokeOnControl(control As Control, action As MethodInvoker)
        ' The call goes through the control's form when it has one: a control built on a worker
        ' thread (the main window's icons) still belongs to its form's UI thread.
        Dim destino As Control = If(control Is Nothing, Nothing, If(CType(control.FindForm(), Control), control))
        ' A window still being made (a worker its Load started) or not shown yet cannot tell a
        ' worker that it is on another thread: the call then goes through the first window shown.
        If destino IsNot Nothing AndAlso Not destino.InvokeRequired Then destino = If(FirstShownWindow(), destino)
        If destino IsNot Nothing AndAlso destino.InvokeRequired Then
            destino.Invoke(action)
        Else
            action()
        End If
    End Sub

    Private Function FirstShownWindow() As Form
        Try
            For i As Integer = 0 To Application.OpenForms.Count - 1
                Dim ventana = Application.OpenForms(i)
                If ventana.IsHandleCreated AndAlso ventana.Visible Then Return ventana
            Next
        Catch ex As ArgumentOutOfRangeException
            ' A window closed meanwhile.
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' The unqualified two-argument form used inside the forms (Me is the extended control).
    ''' </summary>
    <Extension()>
    Public Sub InvokeOnControl(owner As Control, control As Control, action As MethodInvoker)
        AppHelpers.InvokeOnControl(control, action)
    End Sub

    Public Function ShowMessageBox(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
        Return MessageBox.Show(text, caption, buttons, icon)
    End Function

    Public Function ReadFileText(path As String) As String
        Return File.ReadAllText(path)
    End Function

    ''' <summary>
    ''' Writes the whole file, creating its folder when it is missing.
    ''' </summary>
    Public Sub WriteTextFile(path As String, text As String)
        Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(path)))
        File.WriteAllText(path, text)
    End Sub

    ' The hidden strings are kept as they are: these decrypt nothing.
    Public Function EncryptText(text As String) As String
        Return text
    End Function

    Public Function DecryptText(text As String) As String
        Return text
    End Function

    ''' <summary>
    ''' The text at the address, or Nothing when it can't be downloaded.
    ''' </summary>
    Public Function DownloadText(url As String) As String
        Try
            Using web As New WebClient()
                web.Encoding = Encoding.UTF8
                Return web.DownloadString(url)
            End Using
        Catch
            Return Nothing
        End Try
    End Function

    Public Function CheckNetworkAvailable() As Boolean
        IsOnline = NetworkInterface.GetIsNetworkAvailable()
        Return IsOnline
    End Function

    ''' <summary>
    ''' SHA-1 of the file as lower-case hex, the form the launcher and pack lists give; an empty
    ''' string when the file is missing.
    ''' </summary>
    Public Function ComputeDefaultFileHash(path As String) As String
        If Not File.Exists(path) Then Return String.Empty
        Using sha As SHA1 = SHA1.Create(), stream As FileStream = File.OpenRead(path)
            Return BitConverter.ToString(sha.ComputeHash(stream)).Replace("-", "").ToLowerInvariant()
        End Using
    End Function

    ''' <summary>
    ''' Loads the image from a copy in memory, so the file is not kept locked.
    ''' </summary>
    Public Function LoadImageFile(path As String) As Image
        Using stream As New MemoryStream(File.ReadAllBytes(path)), original As Image = Image.FromStream(stream)
            Return New Bitmap(original)
        End Using
    End Function

    Public Function LoadImageFromUrl(url As String) As Image
        Try
            Using web As New WebClient(), stream As New MemoryStream(web.DownloadData(url)), original As Image = Image.FromStream(stream)
                Return New Bitmap(original)
            End Using
        Catch
            Return Nothing
        End Try
    End Function

    Public Sub DeleteDirectoryToRecycleBin(path As String)
        If Not Directory.Exists(path) Then Exit Sub
        Try
            FileSystem.DeleteDirectory(path, UIOption.OnlyErrorDialogs, RecycleOption.SendToRecycleBin)
        Catch ex As Exception When TypeOf ex Is NotImplementedException OrElse TypeOf ex Is NotSupportedException OrElse TypeOf ex Is PlatformNotSupportedException
            ' Where the system has no recycle bin the folder is deleted.
            Directory.Delete(path, True)
        End Try
    End Sub

    Public Sub ExtractZipArchive(zipPath As String, targetDir As String)
        Using zip As ZipFile = ZipFile.Read(zipPath)
            zip.ExtractAll(targetDir, ExtractExistingFileAction.OverwriteSilently)
        End Using
    End Sub

    ''' <summary>
    ''' The first slot from 1 to Form1.Total whose instance folder does not exist; 0 when all are
    ''' taken.
    ''' </summary>
    Public Function FindFreeFolderIndex() As Integer
        For i As Integer = 1 To Form1.Total
            If Not Directory.Exists(Form1.UbicacionActualApp & StringResolver.GetString(1216401877) & i) Then
                Return i
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Every piece of the text between a start mark and the next end mark: the mod browser's
    ''' GetTagContents.
    ''' </summary>
    Public Function SplitBetween(Source As String, startTag As String, endTag As String) As List(Of String)
        Return FormModManager.GetTagContents(Source, startTag, endTag)
    End Function

    ''' <summary>
    ''' Removes the game's formatting codes (§ and the character after it) from a name.
    ''' </summary>
    Public Function StripMarkers(text As String) As String
        If text = Nothing Then Return String.Empty
        Return System.Text.RegularExpressions.Regex.Replace(text, "§.?", String.Empty)
    End Function

    Public Function ResolveAssetPath(text As String) As String
        If text = Nothing Then Return String.Empty
        Return text.Trim()
    End Function

    ''' <summary>
    ''' Shows the outcome of a licence check or activation; Nothing shows nothing.
    ''' </summary>
    Public Sub ShowStatusMessage(code As String)
        Select Case code
            Case Nothing
            Case "Premium Elite", "Premium Version", "Activada", "Reactivada"
                ShowMessageBox(code, "RensaVel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case Else
                ShowMessageBox(code, "RensaVel - Advertencia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Select
    End Sub

    ''' <summary>
    ''' What "java -version" prints (Java writes it to the error stream); empty without Java.
    ''' </summary>
    Public Function RunCommandAndReadError() As String
        Try
            Dim info As New ProcessStartInfo("java", "-version") With {
                .UseShellExecute = False,
                .RedirectStandardError = True,
                .CreateNoWindow = True
            }
            Using proceso As Process = Process.Start(info)
                Dim texto As String = proceso.StandardError.ReadToEnd()
                proceso.WaitForExit()
                Return texto
            End Using
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Sends the key, machine name and application id to the address and returns its answer.
    ''' </summary>
    Public Async Function RequestValueAsync(url As String, key As String, machine As String, app As String) As Task(Of String)
        Using client As New HttpClient()
            Dim datos As New FormUrlEncodedContent(New Dictionary(Of String, String) From {
                {"key", key}, {"machine", machine}, {"app", app}})
            Dim respuesta As HttpResponseMessage = Await client.PostAsync(url, datos)
            Return Await respuesta.Content.ReadAsStringAsync()
        End Using
    End Function

    ''' <summary>
    ''' Sends the token for the download address to it. The answer is the authorised address,
    ''' which replaces the address in ProductName or ProductVersion; StatusMessage is Nothing on
    ''' success, "DatosFail" when the server can't be reached, otherwise its answer.
    ''' </summary>
    Public Async Function ActivateLicenseAsync(url As String, token As String, targetPath As String) As Task
        StatusMessage = Nothing
        Dim respuesta As String
        Try
            respuesta = Await RequestValueAsync(url, token, Environ("COMPUTERNAME"), targetPath)
        Catch
            StatusMessage = "DatosFail"
            Exit Function
        End Try
        If respuesta = Nothing OrElse Not respuesta.StartsWith("http") Then
            StatusMessage = If(respuesta = Nothing, "DatosFail", respuesta)
            Exit Function
        End If
        If ProductName = url Then ProductName = respuesta
        If ProductVersion = url Then ProductVersion = respuesta
    End Function

    ' Discord rich presence, only when a client id is set (My.Settings.DiscordClientId).
    Public Sub InitializeRichPresence()
        If My.Settings.DiscordClientId = Nothing Then Exit Sub
        Try
            Presence = New DiscordRPC.DiscordRpcClient(My.Settings.DiscordClientId)
            Presence.Initialize()
        Catch
            Presence = Nothing
        End Try
    End Sub

    Public Sub UpdatePresence(text As String)
        If Presence Is Nothing Then Exit Sub
        Presence.SetPresence(New DiscordRPC.RichPresence() With {.Details = text})
    End Sub

    Public Sub DisposeRichPresence()
        If Presence Is Nothing Then Exit Sub
        Presence.Dispose()
        Presence = Nothing
    End Sub
End Module
