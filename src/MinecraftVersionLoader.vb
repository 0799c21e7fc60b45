' Loads version lists from remote JSON and HTML sources into DevExpress combos and grids and
' gathers download urls, keeping all state in the module's public fields. Each loader downloads
' text through AppHelpers, parses it with Newtonsoft.Json or by splitting strings, and pushes the
' results to controls through AppHelpers.InvokeOnControl. Most methods catch their own failures:
' they reset ErrorMessage on entry and store a message there, so a caller checks it after each
' call. SelectedVersion must be set before the per-version methods run, and VersionJsonUrl and
' InstallDirectory before PrepareVersionDownload. Grid rows follow the column layout from
' CreateVersionTable.
Imports DevExpress.XtraEditors
Module MinecraftVersionLoader

    ''' <summary>
    ''' Filled by PrepareVersionDownload, which clears it first and adds the client url and then
    ''' VersionJsonUrl. ResolveClientUrl only appends, adding the entry url and then the client url.
    ''' The order of entries therefore depends on which method filled the list.
    ''' </summary>
    Public DownloadUrls As New List(Of String)
    ''' <summary>
    ''' Every method here except LoadOptifineVersions and CreateVersionTable sets this back to
    ''' Nothing on entry and fills it on failure. For those methods, a non-Nothing value after the
    ''' call is the failure signal.
    ''' </summary>
    Public ErrorMessage As String
    Public Progress As Integer

    Public ForgeVersionUrl As String
    Public OptifineVersionUrl As String
    Public InstallDirectory As String
    ''' <summary>
    ''' Read by LoadOptifineVersions, PrepareVersionDownload, LoadRemoteVersions and
    ''' ResolveClientUrl, and none of them assigns it, so it must be set before they run.
    ''' </summary>
    Public SelectedVersion As String
    ''' <summary>
    ''' Only PrepareVersionDownload reads it, both as the url to fetch and as the second entry
    ''' pushed to DownloadUrls.
    ''' </summary>
    Public VersionJsonUrl As String = Nothing
    Public ForgeLabel As String
    Public OptifineLabel As String
    Public ServerUrl As String
    ''' <summary>
    ''' LoadRemoteVersions resets this and LatestSnapshot to Nothing before refilling them.
    ''' LatestSnapshot also decides which grid row gets LatestIcon.
    ''' </summary>
    Public LatestRelease As String
    Public LatestSnapshot As String
    Public LauncherUrl As String

    ''' <summary>
    ''' Fills combo with the ids of builds whose version equals SelectedVersion and whose forge flag
    ''' is true, then enables or disables check and combo. Any failure inside the Try ends with a
    ''' single message item in combo and both controls disabled, with check unchecked.
    ''' </summary>
    Public Sub LoadOptifineVersions(ByVal json As String, ByVal combo As ComboBoxEdit, ByVal check As CheckEdit)

        Try

            ' When the caller passes no json, the list is downloaded from
            ' ValmeLio.Form1.VersionesOptifine, so a caller that already holds the text skips the
            ' fetch.
            If json = Nothing Then
                json = AppHelpers.DownloadText(ValmeLio.Form1.VersionesOptifine)
            End If
            Dim obj As ViewModelFactory.Optifine = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ViewModelFactory.Optifine)(json)
            Dim builds As ViewModelFactory.Minecraft() = obj.Minecraft
            For Each dat2 As ViewModelFactory.Minecraft In builds
                ' And, unlike AndAlso, evaluates both sides. Ids are appended after any items
                ' already in the combo, so the count check below also counts earlier contents.
                If dat2.version = SelectedVersion And dat2.forge Then
                    AppHelpers.InvokeOnControl(combo, Sub() combo.Properties.Items.Add(dat2.id))

                End If
            Next
            If combo.Properties.Items.Count > 0 Then
                AppHelpers.InvokeOnControl(check, Sub() check.Enabled = True)
                ' combo becomes usable only when check is already ticked; otherwise it is disabled
                ' even though matching builds were found.
                If check.CheckState = CheckState.Checked Then
                    AppHelpers.InvokeOnControl(combo, Sub() combo.Enabled = True)
                Else
                    AppHelpers.InvokeOnControl(combo, Sub() combo.Enabled = False)
                End If
            Else
                ' No matching build: one message item is added so the combo is not blank, and
                ' check is forced off so that no build can be chosen.
                AppHelpers.InvokeOnControl(combo, Sub() combo.Properties.Items.Add(StringResolver.GetString(1216803206)))
                AppHelpers.InvokeOnControl(check, Sub() check.Enabled = False)
                AppHelpers.InvokeOnControl(check, Sub() check.CheckState = CheckState.Unchecked)
                AppHelpers.InvokeOnControl(combo, Sub() combo.Enabled = False)
            End If
        Catch
            ' The same lockout as the empty case but with a different message, so a download or
            ' parse failure reads differently from a version that simply has no builds.
            AppHelpers.InvokeOnControl(combo, Sub() combo.Properties.Items.Add(StringResolver.GetString(1216803236)))
            AppHelpers.InvokeOnControl(check, Sub() check.Enabled = False)
            AppHelpers.InvokeOnControl(check, Sub() check.CheckState = CheckState.Unchecked)
            AppHelpers.InvokeOnControl(combo, Sub() combo.Enabled = False)
        End Try
    End Sub
    ''' <summary>
    ''' Shows a loading row first, then replaces the grid source with versions filtered by the
    ''' release type picked in channelCombo.
    ''' </summary>
    Public Sub LoadVersionGrid(ByVal versionCombo As ComboBoxEdit, ByVal channelCombo As ComboBoxEdit, ByVal grid As DevExpress.XtraGrid.GridControl)

        ' The loading row is shown before any network access. When offline, on an empty download
        ' or on an exception, the grid keeps showing that row and only ErrorMessage reports the
        ' problem.
        ErrorMessage = Nothing
        Dim dataTable As DataTable = CreateVersionTable()
        Dim dataTable2 As DataTable = CreateVersionTable()
        dataTable2.Rows.Add(New Object() {ImageResources.LoadingIcon(), Nothing, Nothing, Nothing})
        AppHelpers.InvokeOnControl(grid, Sub() grid.DataSource = dataTable2)
        AppHelpers.InvokeOnControl(versionCombo, Sub() versionCombo.Properties.Items.Clear())
        AppHelpers.InvokeOnControl(versionCombo, Sub() versionCombo.SelectedItem = Nothing)

        If AppHelpers.IsOnline = True Then
            Try

                Dim array As String = AppHelpers.DownloadText(StringResolver.GetString(1216357647))
                If array = Nothing Then
                    ErrorMessage = StringResolver.GetString(1216357699)
                Else
                    Dim obj As ViewModelFactory.Vanilla = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ViewModelFactory.Vanilla)(array)
                    ' If channelCombo has no selection, ToString throws and the message ends up in
                    ' ErrorMessage.
                    Dim selectedChannel As String = channelCombo.SelectedItem.ToString()
                    ' The channels are told apart by position (release, second channel, all), since
                    ' each form words its items in its own way.
                    If channelCombo.SelectedIndex = 0 Then

                        Dim vec() As ViewModelFactory.Version1 = obj.versions

                        For Each dat2 As ViewModelFactory.Version1 In vec

                            ' StartsWith keeps every type that begins with the resolved text, so
                            ' this is a prefix filter, unlike the exact comparison in
                            ' ResolveClientUrl.
                            If dat2.type.StartsWith(StringResolver.GetString(1216357756)) Then
                                dataTable.Rows.Add(New Object() {ImageResources.VersionIcon(), dat2.id, dat2.type, dat2.url})
                            End If

                        Next
                    ElseIf channelCombo.SelectedIndex = 1 Then

                        Dim vec() As ViewModelFactory.Version1 = obj.versions

                        For Each dat2 As ViewModelFactory.Version1 In vec

                            If dat2.type.StartsWith(StringResolver.GetString(1216357514)) Then
                                dataTable.Rows.Add(New Object() {ImageResources.VersionIcon(), dat2.id, dat2.type, dat2.url})
                            End If

                        Next
                    ElseIf channelCombo.SelectedIndex = 2 Then

                        Dim vec() As ViewModelFactory.Version1 = obj.versions

                        For Each dat2 As ViewModelFactory.Version1 In vec

                            ' Index 2 keeps every entry unfiltered. An index outside 0 to 2 adds
                            ' nothing and falls through to the empty-result row.
                            dataTable.Rows.Add(New Object() {ImageResources.VersionIcon(), dat2.id, dat2.type, dat2.url})

                        Next
                    End If

                    If dataTable.Rows.Count > 0 Then
                        AppHelpers.InvokeOnControl(grid, Sub() grid.DataSource = dataTable)
                    Else
                        ' Only three values are given for four columns, so the last column takes
                        ' its default and the placeholder row carries no url.
                        dataTable.Rows.Add(New Object() {ImageResources.EmptyIcon(), StringResolver.GetString(1216803272), Nothing})
                        AppHelpers.InvokeOnControl(grid, Sub() grid.DataSource = dataTable)
                    End If
                End If

            Catch ex As Exception
                ErrorMessage = ex.Message
            End Try
        Else
            ErrorMessage = StringResolver.GetString(1216398132)
        End If
    End Sub
    ''' <summary>
    ''' Fetches the document at VersionJsonUrl, reads its client download url, records both urls in
    ''' DownloadUrls and makes sure the install folder exists. DownloadUrls is cleared first, so
    ''' after a successful call it holds exactly two entries in that order.
    ''' </summary>
    Public Sub PrepareVersionDownload()

        DownloadUrls.Clear()
        ErrorMessage = Nothing
        Try
            Dim array As String = AppHelpers.DownloadText(VersionJsonUrl)
            If array = Nothing Then
                ErrorMessage = StringResolver.GetString(1216803308)
                Exit Sub
            End If
            Dim objParsed As ViewModelFactory.JSONvanilla2 = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ViewModelFactory.JSONvanilla2)(array)
            DownloadUrls.Add(objParsed.downloads.client.url)
            DownloadUrls.Add(VersionJsonUrl)
            ' The path is plain concatenation: InstallDirectory "D:\inst\" with SelectedVersion
            ' "v1" gives "D:\inst\v1", while "D:\inst" gives "D:\instv1". The folder is created
            ' only after parsing succeeds.
            If Not My.Computer.FileSystem.DirectoryExists(InstallDirectory + SelectedVersion) Then
                IO.Directory.CreateDirectory(InstallDirectory + SelectedVersion)
            End If
        Catch ex As Exception
            ErrorMessage = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Reads one object from a downloaded JSON document and turns each matching property name into
    ''' a combo item. The combo is touched only after the whole list is built, so a download or
    ''' parse failure leaves its old items in place and sets ErrorMessage.
    ''' </summary>
    Public Sub LoadForgeVersions(ByVal combo As ComboBoxEdit)
        ErrorMessage = Nothing
        Dim versions As New List(Of String)
        Try
            ' If the key is missing, or its value is not an object, the cast or the Properties
            ' call below throws into the Catch.
            Dim entries As Newtonsoft.Json.Linq.JToken = Newtonsoft.Json.Linq.JObject.Parse(AppHelpers.DownloadText(StringResolver.GetString(1216803092)))(StringResolver.GetString(1216803195))
            For Each dat In CType(entries, Newtonsoft.Json.Linq.JObject).Properties()
                Dim dato As String = dat.Name
                If (dato.EndsWith(StringResolver.GetString(1216803190))) Then
                    ' Keeps the text before the first hyphen, so the name "a-b-c" becomes "a".
                    ' Names that share a prefix produce duplicate items.
                    Dim cat As String = dato.Split("-"c)(0)
                    versions.Add(cat)
                End If
            Next
            ' Reversing puts the last matching property first, and that is the item selected at
            ' index 0 below.
            versions.Reverse()
            AppHelpers.InvokeOnControl(combo, Sub() combo.Properties.Items.Clear())
            AppHelpers.InvokeOnControl(combo, Sub() combo.SelectedItem = Nothing)
            AppHelpers.InvokeOnControl(combo, Sub() combo.Properties.Items.AddRange(versions))
            AppHelpers.InvokeOnControl(combo, Sub() combo.SelectedIndex = 0)
        Catch ex As Exception
            ErrorMessage = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Scrapes an HTML page chosen by SelectedVersion. It cuts sections out with
    ''' AppHelpers.SplitBetween, records LatestRelease and LatestSnapshot, then builds one grid row
    ''' per listed entry. If anything outside the inner Try fails, the loading row stays up, and
    ''' grid.Enabled is set to True only on the success path.
    ''' </summary>
    Public Sub LoadRemoteVersions(ByVal grid As DevExpress.XtraGrid.GridControl)

        Try

            Dim dataTable As DataTable = CreateVersionTable()
            Dim dataTable2 As DataTable = CreateVersionTable()
            Dim html As String = Nothing
            ErrorMessage = Nothing
            LatestRelease = Nothing
            LatestSnapshot = Nothing
            AppHelpers.InvokeOnControl(grid, Sub() grid.DataSource = Nothing)
            dataTable2.Rows.Add(New Object() {ImageResources.LoadingIcon(), Nothing, Nothing})
            AppHelpers.InvokeOnControl(grid, Sub() grid.DataSource = dataTable2)
            html = New Net.WebClient().DownloadString(StringResolver.GetString(1216802948) & SelectedVersion & StringResolver.GetString(1216803037))
            ' Index (0) takes the first section. An empty result here throws and ends the whole
            ' method in ErrorMessage, unlike the snapshot lookup below.
            Dim fila As String = AppHelpers.SplitBetween(html, StringResolver.GetString(1216803049), StringResolver.GetString(1216464666))(0)
            'Ultimo recomendado
            Dim list As List(Of String) = AppHelpers.SplitBetween(fila, StringResolver.GetString(1216802827), StringResolver.GetString(1216802841))
            For Each towl As String In list
                ' Only the first match is used. Its text is split on any of the resolved
                ' characters, piece 1 is kept and three resolved substrings are removed. A match
                ' containing none of those characters throws at index 1.
                LatestRelease = towl.Split(StringResolver.GetString(1216477925).ToCharArray())(1).ToString().Replace(StringResolver.GetString(1216397460), Nothing).Replace(StringResolver.GetString(1216802838), Nothing).Replace(StringResolver.GetString(1216802862), Nothing)
                Exit For
            Next
            'Ultimo
            Try
                ' This lookup has its own empty Catch so that a page without this section still
                ' loads. LatestSnapshot then stays Nothing and no row gets LatestIcon.
                Dim fila2 As String = AppHelpers.SplitBetween(html, StringResolver.GetString(1216802854), StringResolver.GetString(1216464666))(0)
                Dim list2 As List(Of String) = AppHelpers.SplitBetween(fila2, StringResolver.GetString(1216802827), StringResolver.GetString(1216802841))
                For Each towl As String In list2
                    LatestSnapshot = towl.Split(StringResolver.GetString(1216477925).ToCharArray())(1).ToString().Replace(StringResolver.GetString(1216397460), Nothing).Replace(StringResolver.GetString(1216802838), Nothing).Replace(StringResolver.GetString(1216802862), Nothing)
                    Exit For
                Next
            Catch
            End Try
            'Forge1.12.2
            If html.Contains(StringResolver.GetString(1216802911)) Then
                ' The branch depends on whether the page contains the same marker that then serves
                ' as the row end delimiter; otherwise a different end marker is used. Both
                ' branches parse rows the same way.
                Dim box As String = AppHelpers.SplitBetween(html, StringResolver.GetString(1216802939), StringResolver.GetString(1216802731))(0)
                For Each row As String In AppHelpers.SplitBetween(box, StringResolver.GetString(1216802744), StringResolver.GetString(1216802911))
                    Dim version As String = row.Split(StringResolver.GetString(1216464719).ToCharArray())(0).ToString().Replace(StringResolver.GetString(1216397460), Nothing).Replace(StringResolver.GetString(1216802838), Nothing).Replace(StringResolver.GetString(1216802862), Nothing)
                    ' Splitting on double quotes and taking the second-to-last piece picks the
                    ' last quoted value. For the row a"b"c the pieces are a, b, c; reversed they
                    ' are c, b, a, so index 1 is b.
                    Dim link As String = row.Split(""""c).Reverse()(1).ToString().Replace(StringResolver.GetString(1216397460), Nothing)
                    ' Rows whose version equals LatestSnapshot get LatestIcon. The third column is
                    ' always Nothing in this method.
                    If version = LatestSnapshot Then
                        dataTable.Rows.Add(New Object() {ImageResources.LatestIcon(), version, Nothing, link})
                    Else
                        dataTable.Rows.Add(New Object() {ImageResources.ForgeIcon(), version, Nothing, link})
                    End If
                Next
            Else
                Dim box As String = AppHelpers.SplitBetween(html, StringResolver.GetString(1216802939), StringResolver.GetString(1216802731))(0)
                For Each row As String In AppHelpers.SplitBetween(box, StringResolver.GetString(1216802744), StringResolver.GetString(1216802780))
                    Dim version As String = row.Split(StringResolver.GetString(1216464719).ToCharArray())(0).ToString().Replace(StringResolver.GetString(1216397460), Nothing).Replace(StringResolver.GetString(1216802838), Nothing).Replace(StringResolver.GetString(1216802862), Nothing)
                    Dim link As String = row.Split(""""c).Reverse()(1).ToString().Replace(StringResolver.GetString(1216397460), Nothing)
                    If version = LatestSnapshot Then
                        dataTable.Rows.Add(New Object() {ImageResources.LatestIcon(), version, Nothing, link})
                    Else
                        dataTable.Rows.Add(New Object() {ImageResources.ForgeIcon(), version, Nothing, link})
                    End If
                Next
            End If
            If dataTable.Rows.Count > 0 Then
                AppHelpers.InvokeOnControl(grid, Sub() grid.DataSource = dataTable)
            Else
                dataTable.Rows.Add(New Object() {ImageResources.EmptyIcon(), StringResolver.GetString(1216803272), Nothing})
                AppHelpers.InvokeOnControl(grid, Sub() grid.DataSource = dataTable)
            End If

            AppHelpers.InvokeOnControl(grid, Sub() grid.Enabled = True)
        Catch ex As Exception
            ErrorMessage = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Finds the entry whose type equals the resolved text exactly and whose id equals
    ''' SelectedVersion, then downloads that entry's document to get the client url. Both urls are
    ''' appended to DownloadUrls without clearing it, entry url first, so repeated calls keep adding
    ''' entries.
    ''' </summary>
    Public Sub ResolveClientUrl()

        ErrorMessage = Nothing
        Try

            Dim url1 As String = Nothing
            Dim array As String = AppHelpers.DownloadText(StringResolver.GetString(1216357647))
            If array = Nothing Then
                ErrorMessage = StringResolver.GetString(1216802586)
            Else
                Dim obj As ViewModelFactory.Vanilla = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ViewModelFactory.Vanilla)(array)
                For Each dat As ViewModelFactory.Version1 In obj.versions
                    If dat.type = StringResolver.GetString(1216357756) Then
                        If dat.id = SelectedVersion Then
                            url1 = dat.url
                            DownloadUrls.Add(dat.url)
                            Exit For
                        End If
                    End If
                Next
                ' If no entry matched, url1 is still Nothing when it is passed here.
                Dim array2 As String = AppHelpers.DownloadText(url1)
                If array2 = Nothing Then
                    ErrorMessage = StringResolver.GetString(1216802639)
                Else
                    Dim objParsed As ViewModelFactory.JSONvanilla2 = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ViewModelFactory.JSONvanilla2)(array2)
                    DownloadUrls.Add(objParsed.downloads.client.url)
                End If

            End If
        Catch ex As Exception
            ErrorMessage = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Builds the empty four-column schema used by both grid loaders: an Image column followed by
    ''' three String columns, in the same order as the object arrays passed to Rows.Add. Each call
    ''' returns a new table, so the loading table and the result table never share rows.
    ''' </summary>
    Public Function CreateVersionTable() As DataTable
        Dim dataTable As New DataTable()
        dataTable.Columns.Add(StringResolver.GetString(1216359659), GetType(Image))
        dataTable.Columns.Add(StringResolver.GetString(1216359673), GetType(String))
        dataTable.Columns.Add(StringResolver.GetString(1216359671), GetType(String))
        dataTable.Columns.Add(StringResolver.GetString(1216359429), GetType(String))
        Return dataTable
    End Function
End Module
