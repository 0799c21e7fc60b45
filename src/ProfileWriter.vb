' Creates and edits launcher JSON files on disk. WriteLaunchConfig writes a standalone config from
' fixed text lines. The other methods read a file through AppHelpers, change its "profiles" object
' and write it back. Three methods build the same -Xmx memory flag from Form1.RamMax and join it
' with Form1.JavaArgum. RemoveEmptyProfiles and ImportInstallations first overwrite the file with
' a fixed skeleton, then read that back and insert profiles keyed by their "name".
Imports System.Data.OleDb
Imports System.IO
Imports System.Security
Imports System.Security.Cryptography
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Module ProfileWriter
    ''' <summary>
    ''' Written as gameDir in profiles and as lastModified by WriteLaunchConfig; the same text is
    ''' the profile key that UpdateProfileEntry looks for.
    ''' </summary>
    Dim Minecraft_User As String = "last"
    Public Sub WriteLaunchConfig(qwer As String, asdd As String)
        Dim _ramMax As String
        ' A value that already holds a unit letter is used as is, otherwise megabytes are assumed:
        ' "4g" gives "-Xmx4g" and "2048" gives "-Xmx2048m". The test is case-sensitive, and both
        ' Contains calls run because Or does not short-circuit.
        If Form1.RamMax.Contains("g") Or Form1.RamMax.Contains("m") Then
            _ramMax = "-Xmx" & Form1.RamMax
        Else
            _ramMax = "-Xmx" & Form1.RamMax & "m"
        End If
        ' Indexes 0 to 13 make fourteen lines; asdd fills name, loaderVersion and game, and the
        ' two empty entries end the file with blank lines.
        Dim contents As String() = New String(13) {}
        contents(0) = "{"
        contents(1) = " ""info"": {"
        contents(2) = "   ""name"": """ & asdd & ""","
        ' The colons are escaped so the culture's time separator cannot replace them, giving a UTC
        ' stamp with milliseconds and a literal Z. UtcNow is read again for lastPlayed, so the two
        ' stamps can differ.
        contents(3) = "   ""created"": """ & DateTime.UtcNow.ToString("yyyy-MM-ddTHH\:mm\:ss.fffZ") & ""","
        contents(4) = "   ""lastModified"": """ & Minecraft_User & ""","
        contents(5) = " ""javaArgs"": """ & _ramMax & " " & Form1.JavaArgum & ""","
        contents(6) = "   ""lastPlayed"": """ & DateTime.UtcNow.ToString("yyyy-MM-ddTHH\:mm\:ss.fffZ") & ""","
        contents(7) = "   ""loaderVersion"": """ & asdd & ""","
        contents(8) = "   ""game"": """ & asdd & """"
        contents(9) = " },"
        contents(10) = " ""schema"": 3"
        contents(11) = "}"
        contents(12) = ""
        contents(13) = ""
        ' A StreamWriter opened on a path alone replaces any existing file; the loop writes every
        ' entry in order and Close flushes it.
        Dim installer As StreamWriter = New StreamWriter(qwer)
        Dim Index As Integer = 0
        Do
            installer.WriteLine(contents(Index))
            Index += 1
        Loop While Index <= contents.Length - 1
        installer.Close()
    End Sub
    Public Sub UpdateProfileEntry(launcherpath As String)
        'Edit launcher_profiles file
        Dim tpl_Obj = JsonConvert.DeserializeObject(AppHelpers.ReadFileText(launcherpath))
        Dim UUID As JObject = Nothing
        Dim uuidname As String = Nothing
        ' Exit For stops at the first profile keyed "last", which is renamed after its
        ' lastVersionId and given fresh timestamps.
        For Each item As JProperty In CType(tpl_Obj("profiles"), IEnumerable(Of JToken))
            If item.Name = "last" Then
                uuidname = CStr(item.Value("lastVersionId"))
                UUID = CType(item.Value, JObject)
                UUID("name") = uuidname
                UUID("gameDir") = Minecraft_User
                UUID("created") = DateTime.UtcNow.ToString("yyyy-MM-ddTHH\:mm\:ss.fffZ")
                UUID("lastUsed") = DateTime.UtcNow.ToString("yyyy-MM-ddTHH\:mm\:ss.fffZ")
                Exit For
            End If
        Next
        ' With no "last" profile the file is left untouched. Otherwise the entry is stored again
        ' under its version id, so lastVersionId "1.19" becomes key "1.19". launcherVersion is
        ' then set to 3 and the "last" key is dropped.
        If UUID IsNot Nothing Then
            tpl_Obj("profiles")(uuidname) = UUID
            tpl_Obj("launcherVersion") = Convert.ToInt32(3)
            tpl_Obj("profiles").Property("last").Remove()
            AppHelpers.WriteTextFile(launcherpath, tpl_Obj.ToString())
        End If
    End Sub

    ''' <summary>
    ''' Adds or replaces the profile keyed "ValroBex" plus the selected version; other profiles
    ''' already in the file are kept.
    ''' </summary>
    Public Sub CreateProfile(launcherpath As String)
        ' The file must already hold a "profiles" object.
        Dim tpl_Obj = JsonConvert.DeserializeObject(AppHelpers.ReadFileText(launcherpath))
        Dim _ramMax As String
        If Form1.RamMax.Contains("g") Or Form1.RamMax.Contains("m") Then
            _ramMax = "-Xmx" & Form1.RamMax
        Else
            _ramMax = "-Xmx" & Form1.RamMax & "m"
        End If

        Dim PjObject As New JObject
        PjObject("created") = DateTime.UtcNow.ToString("yyyy-MM-ddTHH\:mm\:ss.fffZ")
        PjObject("gameDir") = Minecraft_User
        PjObject("javaArgs") = _ramMax & " " & Form1.JavaArgum
        PjObject("lastUsed") = DateTime.UtcNow.ToString("yyyy-MM-ddTHH\:mm\:ss.fffZ")
        PjObject("lastVersionId") = MinecraftVersionLoader.SelectedVersion
        PjObject("name") = "ValroBex" & MinecraftVersionLoader.SelectedVersion
        PjObject("type") = "custom"
        ' For SelectedVersion "1.12.2", both the key and the name are "ValroBex1.12.2".
        tpl_Obj("profiles")("ValroBex" & MinecraftVersionLoader.SelectedVersion) = PjObject
        AppHelpers.WriteTextFile(launcherpath, tpl_Obj.ToString())
    End Sub

    Public Sub RemoveEmptyProfiles(launcherpath As String)
        'Edit launcher_profiles File
        Dim listJObj = New List(Of JObject)

        Dim data = JsonConvert.DeserializeObject(AppHelpers.ReadFileText(launcherpath))
        For Each item As JProperty In CType(data("profiles"), IEnumerable(Of JToken))
            ' VB treats a comparison of a String with Nothing like one with "", so profiles with
            ' an empty name are left out. Every profile needs a "name" key, because a missing one
            ' yields Nothing and ToString fails on it.
            If item.Value("name").ToString() <> Nothing Then
                listJObj.Add(CType(item.Value, JObject))
            End If
        Next

        ' The skeleton holds only an empty "(Default)" profile and empty settings, so every other
        ' top-level key disappears in the rewrite.
        Dim contents As String() = New String(8) {}
        contents(0) = "{"
        contents(1) = " ""profiles"": {"
        contents(2) = "   ""(Default)"": {"
        contents(3) = "   },"
        contents(4) = ""
        contents(5) = " },"
        contents(6) = " ""settings"": {"
        contents(7) = " },"
        contents(8) = "}"

        Dim installer As StreamWriter = New StreamWriter(launcherpath)
        Dim Index As Integer = 0
        Do
            installer.WriteLine(contents(Index))
            Index += 1
        Loop While Index <= contents.Length - 1
        installer.Close()
        ' The named profiles are put back into the skeleton just written, read back as the base.
        data = JsonConvert.DeserializeObject(AppHelpers.ReadFileText(launcherpath))
        ' Profiles are re-keyed by their name. Two profiles with the same name leave only the
        ' later one, and a profile named "(Default)" replaces the skeleton entry.
        For Each _item As JObject In listJObj
            Dim _uuid = _item("name").ToString
            data("profiles")(_uuid) = _item
        Next

        AppHelpers.WriteTextFile(launcherpath, data.ToString())
    End Sub

    Public Sub ImportInstallations(parampath As String)
        Dim listJObj = New List(Of JObject)
        ' Paths are joined with a backslash, so "C:\mc" gives "C:\mc\launcher_profiles.json" and
        ' "C:\mc\versions".
        Dim launcherpath As String = parampath + "\launcher_profiles.json"
        Dim versionsparamp = parampath + "\versions"
        Dim _ramMax As String
        If Form1.RamMax.Contains("g") Or Form1.RamMax.Contains("m") Then
            _ramMax = "-Xmx" & Form1.RamMax
        Else
            _ramMax = "-Xmx" & Form1.RamMax & "m"
        End If

        Dim contents As String() = New String(8) {}
        contents(0) = "{"
        contents(1) = " ""profiles"": {"
        ' JsonConvert.ToString quotes and escapes AppState.LastFile, so backslashes in the path
        ' stay valid JSON.
        contents(2) = "   ""(Default)"": { ""gameDir"": " & JsonConvert.ToString(AppState.LastFile) & ","
        contents(3) = "   },"
        contents(4) = ""
        contents(5) = " },"
        contents(6) = " ""settings"": {"
        contents(7) = " },"
        contents(8) = "}"

        Dim installer As StreamWriter = New StreamWriter(launcherpath)
        Dim Index As Integer = 0
        Do
            installer.WriteLine(contents(Index))
            Index += 1
        Loop While Index <= contents.Length - 1
        installer.Close()

        ' Without a versions folder, only the default profile is written. Otherwise each subfolder
        ' becomes a custom profile whose name and lastVersionId are the folder name, so
        ' versions\1.8.9 gives profile "1.8.9".
        If My.Computer.FileSystem.DirectoryExists(versionsparamp) Then
            Dim verpaths = New IO.DirectoryInfo(versionsparamp)
            For Each item As IO.DirectoryInfo In verpaths.GetDirectories
                Dim _jsoni As JObject = New JObject()
                _jsoni("created") = (DateTime.UtcNow.ToString("yyyy-MM-ddTHH\:mm\:ss.fffZ"))
                _jsoni("javaArgs") = _ramMax & " " & Form1.JavaArgum
                _jsoni("lastUsed") = (DateTime.UtcNow.ToString("yyyy-MM-ddTHH\:mm\:ss.fffZ"))
                _jsoni("lastVersionId") = (item.Name)

                _jsoni("name") = (item.Name)
                _jsoni("type") = "custom"

                listJObj.Add(_jsoni)
            Next
        End If

        ' The skeleton just written is the base, so profiles that were in the file before this
        ' call are lost rather than merged.
        Dim data = JsonConvert.DeserializeObject(AppHelpers.ReadFileText(launcherpath))
        For Each _item As JObject In listJObj
            Dim _uuid = _item("name").ToString
            data("profiles")(_uuid) = _item
        Next
        AppHelpers.WriteTextFile(launcherpath, data.ToString())
    End Sub

End Module
