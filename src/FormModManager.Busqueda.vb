' Handles choosing a game instance and searching for mods in the mod manager form. Picking an
' instance in ComboBox3 starts BackgroundWorker5, which reads that instance's profile and version
' JSON files to set VersionDeMineInstancia and loads its icon into PictureInstancia. A search from
' TextEdit1 resets the tile grid to a placeholder row. BackgroundWorker6 then navigates
' WebBrowser1 to a URL built from the search text and waits in WaitForPageLoad while
' WebBrowser1_DocumentCompleted writes the page text to a cache file, which GetTagContents splits
' into parallel lists that become tile rows. Worker errors reach the completion handlers through
' MsgGb5 and MsgGb6, and a clean search then starts BackgroundWorker7.
Imports System.Collections.Generic
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports ViewModelFactory
Imports Newtonsoft.Json
Imports ImageResources

Partial Public Class FormModManager
    Inherits XtraForm

    ''' <summary>
    ''' An item equal to a resolved placeholder string, or an empty item, only hides the instance
    ''' picture and resets it to the default image, and no lookup starts. Any other item starts
    ''' BackgroundWorker5 to read that instance's data.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged

        If ComboBox3.SelectedItem.ToString() = StringResolver.GetString(1216468295) OrElse ComboBox3.SelectedItem.ToString() = vbNullString Then
            AppHelpers.InvokeOnControl(PictureInstancia, TryCast(Sub() PictureInstancia.Visible = False, MethodInvoker))
            AppHelpers.InvokeOnControl(PictureInstancia, TryCast(Sub() PictureInstancia.Image = ImageResources.DefaultInstanceImage, MethodInvoker))
        Else
            ' ComboBox3 stays disabled until BackgroundWorker5_RunWorkerCompleted enables it
            ' again, so the user cannot start a second lookup from the combo while one is running.
            AppHelpers.InvokeOnControl(ComboBox3, TryCast(Sub() ComboBox3.Enabled = False, MethodInvoker))
            AppHelpers.InvokeOnControl(PictureInstancia, TryCast(Sub() PictureInstancia.Visible = True, MethodInvoker))


            If BackgroundWorker5.IsBusy Then
                BackgroundWorker5.CancelAsync()
            End If

            BackgroundWorker5.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread and reads ComboBox3 from there. It fills the shared fields
    ''' AplicarEnIntancia, VersionDeMineInstancia, SelecInstaImagen and MsgGb5, and touches
    ''' PictureInstancia only through AppHelpers.InvokeOnControl.
    ''' </summary>
    Private Sub BackgroundWorker5_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker5.DoWork

        ' The instance number is the leading number of the item ("N", the separator, the name). This
        ' runs before the Try, so a failing CInt is not captured in MsgGb5.
        AplicarEnIntancia = CInt(Val(ComboBox3.SelectedItem.ToString()))
        ' The version is reset to the default and MsgGb5 is cleared before any file is read. This
        ' keeps the previous instance's version from carrying over and makes the completion
        ' handler report only this run's error.
        VersionDeMineInstancia = StringResolver.GetString(1216358350)
        MsgGb5 = Nothing
        ' Both the profiles file and each version file are resolved under this per-instance
        ' folder: the app location, a resolved segment, the instance number, then another resolved
        ' segment.
        Dim Directoryjson As String = Form1.UbicacionActualApp + StringResolver.GetString(1216401877) & AplicarEnIntancia & StringResolver.GetString(1216397915)
        Try

            Dim ArchiveLoadJsonInsta As String = Directoryjson + StringResolver.GetString(1216477949)

            If My.Computer.FileSystem.FileExists(ArchiveLoadJsonInsta) Then

                ' Every profile in profiles.Values overwrites VersionDeMineInstancia, so the
                ' profile enumerated last decides the result. For example, a first profile that
                ' inherits from a parent and a second with an empty lastVersionId end with the
                ' default version.
                Dim perfiles = JsonConvert.DeserializeObject(Of ViewModelFactory.PerfilesInstancia)(AppHelpers.ReadFileText(ArchiveLoadJsonInsta))

                For Each pro In perfiles.profiles.Values

                    If pro.lastVersionId <> vbNullString Then

                        ' The version file path uses lastVersionId twice, once as a folder name
                        ' and once as a file name, each between resolved segments.
                        Dim JsonVersion As String = Directoryjson + StringResolver.GetString(1216469667) & pro.lastVersionId & StringResolver.GetString(1216403910) & pro.lastVersionId & StringResolver.GetString(1216477720)

                        If My.Computer.FileSystem.FileExists(JsonVersion) Then

                            Dim version = JsonConvert.DeserializeObject(Of JsonVersions)(AppHelpers.ReadFileText(JsonVersion))

                            ' A version with no inheritsFrom is a base version: it gets the
                            ' resolved marker string if its id contains that marker, otherwise the
                            ' default. A version that inherits takes its parent's id as the
                            ' instance version.
                            If version.inheritsFrom = vbNullString Then
                                If pro.lastVersionId.Contains(StringResolver.GetString(1216466342)) Then
                                    VersionDeMineInstancia = StringResolver.GetString(1216466342)
                                Else
                                    VersionDeMineInstancia = StringResolver.GetString(1216358350)
                                End If
                            Else
                                VersionDeMineInstancia = version.inheritsFrom
                            End If

                        Else
                            VersionDeMineInstancia = StringResolver.GetString(1216358350)
                        End If
                    Else
                        VersionDeMineInstancia = StringResolver.GetString(1216358350)
                    End If
                Next
            Else
                VersionDeMineInstancia = StringResolver.GetString(1216358350)
            End If

            ' The icon lookup does not depend on the version result. It reads an info file in a
            ' separate per-instance folder and uses it only when both the folder and the file
            ' exist.
            Dim LeerJson As String = Form1.UbicacionActualApp + StringResolver.GetString(1216400024) & AplicarEnIntancia

            If My.Computer.FileSystem.DirectoryExists(LeerJson) AndAlso My.Computer.FileSystem.FileExists(LeerJson + StringResolver.GetString(1216399603)) Then

                Dim BC = JsonConvert.DeserializeObject(Of ClassInfoInsta)(AppHelpers.ReadFileText(LeerJson + StringResolver.GetString(1216399603)))
                ' An empty Icono selects the resolved default icon name and the built-in default
                ' image, so no icon file on disk is needed.
                If BC.Icono = vbNullString Then
                    SelecInstaImagen = StringResolver.GetString(1216399473)
                    AppHelpers.InvokeOnControl(PictureInstancia, TryCast(Sub() PictureInstancia.Image = ImageResources.DefaultInstanceImage, MethodInvoker))

                Else
                    SelecInstaImagen = BC.Icono
                    ' The pattern Icono + ".*" accepts any extension, and the first returned match
                    ' is loaded. Directory.GetFiles does not guarantee an order, so when several
                    ' extensions exist any one of them may be chosen.
                    Dim ArchiveIMG As String() = Directory.GetFiles(Form1.UbicacionActualApp + "\images\icon", BC.Icono + ".*")
                    ' If no file matches the pattern, ArchiveIMG(0) throws.
                    AppHelpers.InvokeOnControl(PictureInstancia, TryCast(Sub() PictureInstancia.Image = AppHelpers.LoadImageFile(ArchiveIMG(0)), MethodInvoker))

                End If
            End If


        Catch ex As Exception
            ' Only the message is kept. The completion handler shows it prefixed with a resolved
            ' string.
            MsgGb5 = ex.Message

        End Try


    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork. ComboBox3 is enabled again on every path, whether or not
    ''' an error was reported.
    ''' </summary>
    Private Sub BackgroundWorker5_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker5.RunWorkerCompleted
        If MsgGb5 <> vbNullString Then
            AppHelpers.ShowMessageBox(StringResolver.GetString(1216358952) + MsgGb5, StringResolver.GetString(1216477716), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


        AppHelpers.InvokeOnControl(ComboBox3, TryCast(Sub() ComboBox3.Enabled = True, MethodInvoker))
    End Sub

    ''' <summary>
    ''' The Clear button only empties the text and does not search. Every other editor button runs
    ''' the search.
    ''' </summary>
    Private Sub TextEdit1_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles TextEdit1.ButtonPressed
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Clear Then TextEdit1.Text = String.Empty : Exit Sub
        Busqueda()
    End Sub

    Private Sub TextEdit1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextEdit1.KeyDown
        ' KeyData includes modifier keys, so only Enter pressed alone matches. Shift+Enter or
        ' Ctrl+Enter does not start a search.
        If e.KeyData = Keys.Enter Then
            Busqueda()

        End If

    End Sub

    ''' <summary>
    ''' Starts a search. It first waits for any running search to end, then resets the grid,
    ''' requests cancellation of the image worker and starts BackgroundWorker6.
    ''' </summary>
    Private Sub Busqueda()
        ' Pumps messages while BackgroundWorker6 finishes a previous search, so the UI keeps
        ' processing events. After this loop, the IsBusy check on BackgroundWorker6 below is
        ' normally false.
        Do While BackgroundWorker6.IsBusy : Application.DoEvents() : Loop
        AppHelpers.InvokeOnControl(GridControl1, TryCast(Sub() GridControl1.Enabled = False, MethodInvoker))
        ' The placeholder rows from CreateDefaultRows show while loading. BackgroundWorker6
        ' deletes row 0 before adding results, and the error path in RunWorkerCompleted also
        ' deletes row 0.
        AppHelpers.InvokeOnControl(GridControl1, TryCast(Sub() GridControl1.DataSource = ViewModelFactory.CreateDefaultRows(), MethodInvoker))

        If BackgroundWorker6.IsBusy Then
            BackgroundWorker6.CancelAsync()
        End If

        If BackgroundWorker7.IsBusy Then
            BackgroundWorker7.CancelAsync()
        End If

        BackgroundWorker6.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' The seven lists are shared fields and act as parallel columns: index i in each list
    ''' describes the same mod, because the grid loop reads all of them by one counter. They are
    ''' cleared first so a new search never mixes in old entries.
    ''' </summary>
    Private Sub BackgroundWorker6_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker6.DoWork


        listaModsImgLink.Clear()
        listaModsNombre.Clear()
        listaModsPagina.Clear()
        listaModsAutor.Clear()
        listaModsDescripcion.Clear()
        listaModsDescargas.Clear()
        listaModsFecha.Clear()

        Try
            MsgGb6 = Nothing

            ' The cache folder must exist before navigating, because the DocumentCompleted handler
            ' writes the page text into it.
            If My.Computer.FileSystem.DirectoryExists(SystemManagerCache) = False Then
                Directory.CreateDirectory(SystemManagerCache)
            End If

            ' Navigate must run on the UI thread that owns WebBrowser1. The URL is a resolved
            ' prefix followed by the search text exactly as typed.
            AppHelpers.InvokeOnControl(WebBrowser1, Sub() WebBrowser1.Navigate(StringResolver.GetString(1216477757) & TextEdit1.Text.ToString()))
            ' Returns when Pageready is set or after 15 seconds. The cache file is read either
            ' way, so after a timeout it holds whatever page was written last.
            WaitForPageLoad()


            ' Only the first block between the two resolved markers is kept, and every section
            ' below searches inside it. If no such block exists, index 0 throws and the search
            ' ends through the Catch with MsgGb6 set.
            Dim ArchivoHtmlLoad = GetTagContents(AppHelpers.ReadFileText(SystemManagerCache + StringResolver.GetString(1216464900)), StringResolver.GetString(1216477823), StringResolver.GetString(1216477576))(0)


            ' Splitting on double quotes places quoted values at odd indexes. For a="x" b="y" the
            ' pieces are a=, x, b=, y, so index 9 is the fifth quoted value. A tag with fewer
            ' values adds a resolved fallback, so this list stays aligned with the others.
            For Each linke As String In GetTagContents(ArchivoHtmlLoad, StringResolver.GetString(1216464815), StringResolver.GetString(1216464850))
                Try
                    Dim nombre = linke.Split(New Char() {""""c})(9).ToString.Trim
                    listaModsImgLink.Add(nombre)
                Catch
                    listaModsImgLink.Add(StringResolver.GetString(1216477572))
                End Try
            Next

            ' Each block gives a link, a name and an author. The link is the first quoted value.
            ' The name and author are pieces 2 and 7 of a split on every character of a resolved
            ' string, with a replacement and trim applied, cut at the first of another separator
            ' set. A block with fewer pieces throws and ends the whole search.
            For Each linke As String In GetTagContents(ArchivoHtmlLoad, StringResolver.GetString(1216464879), StringResolver.GetString(1216464666))
                'Seccion de direcciones de vinculo de todos los mods
                Dim Vinculo = linke.Split(New Char() {""""c})(1).ToString.Trim

                ' Empty values are replaced by a resolved placeholder instead of being skipped, so
                ' the lists keep equal lengths.
                If Vinculo = vbNullString Then
                    listaModsPagina.Add(StringResolver.GetString(1216464681))
                Else
                    listaModsPagina.Add(Vinculo)
                End If

                'Seccion de nombre de todos los mods
                Dim NombreMod = linke.Split(StringResolver.GetString(1216464675).ToCharArray())(2).Replace(StringResolver.GetString(1216464699), StringResolver.GetString(1216464695)).Trim().Split(StringResolver.GetString(1216464719).ToCharArray())(0)

                If NombreMod = vbNullString Then
                    listaModsNombre.Add(StringResolver.GetString(1216464681))
                Else
                    listaModsNombre.Add(NombreMod)
                End If

                'Seccion de autor de los mods
                Dim AutorMod = linke.Split(StringResolver.GetString(1216464675).ToCharArray())(7).ToString.Replace(StringResolver.GetString(1216464699), StringResolver.GetString(1216464695)).Trim().Split(StringResolver.GetString(1216464719).ToCharArray())(0)

                If AutorMod = vbNullString Then
                    listaModsAutor.Add(StringResolver.GetString(1216464681))
                Else
                    listaModsAutor.Add(AutorMod)

                End If

            Next

            'Seccion de descripcion
            For Each linke As String In GetTagContents(ArchivoHtmlLoad, StringResolver.GetString(1216464711), StringResolver.GetString(1216464764))
                ' The description is the text before the first separator character. A resolved
                ' substring is replaced and another is removed before trimming.
                Dim DescripcionMod = linke.Split(StringResolver.GetString(1216464719).ToCharArray())(0).ToString.Replace(StringResolver.GetString(1216464699), StringResolver.GetString(1216464695)).Replace(StringResolver.GetString(1216397799), vbNullString).Trim()
                If DescripcionMod = vbNullString Then
                    listaModsDescripcion.Add(StringResolver.GetString(1216464681))
                Else
                    listaModsDescripcion.Add(DescripcionMod)
                End If
            Next

            'seccion de descargas y fecha
            For Each linke As String In GetTagContents(ArchivoHtmlLoad, StringResolver.GetString(1216464758), StringResolver.GetString(1216464532))
                ' Downloads and date come from pieces 1 and 4 of the same split of one block. The
                ' download count is also cut at the first separator character.
                Dim DescripcionDescargasmod = linke.Split(StringResolver.GetString(1216464675).ToCharArray())(1).ToString.Trim().Split(StringResolver.GetString(1216464719).ToCharArray())(0).ToString()
                If DescripcionDescargasmod = vbNullString Then
                    listaModsDescargas.Add(StringResolver.GetString(1216464681))
                Else
                    listaModsDescargas.Add(DescripcionDescargasmod)
                End If

                Dim fechadelmod = linke.Split(StringResolver.GetString(1216464675).ToCharArray())(4).ToString.Trim()
                If fechadelmod = vbNullString Then
                    listaModsFecha.Add(StringResolver.GetString(1216464681))
                Else
                    listaModsFecha.Add(fechadelmod)
                End If

            Next

            ' Removes the placeholder row that Busqueda bound before the worker started.
            AppHelpers.InvokeOnControl(GridControl1, TryCast(Sub() TileView1.DeleteRow(0), MethodInvoker))

            Dim contador As Integer = 0

            ' The number of rows follows listaModsNombre, and the other lists are read by the same
            ' index. If any list is shorter than the name list, indexing it throws and the search
            ' ends through the Catch.
            For Each linke As String In listaModsNombre

                ' AddNewRow followed by UpdateCurrentRow commits an empty row at the end of the
                ' view. Each SetRowCellValue below then targets RowCount - 1, the row just added.
                AppHelpers.InvokeOnControl(GridControl1, TryCast(Sub() TileView1.AddNewRow(), MethodInvoker))
                AppHelpers.InvokeOnControl(GridControl1, TryCast(Sub() TileView1.UpdateCurrentRow(), MethodInvoker))

                'Seccion de Nombre Del Mod
                AppHelpers.InvokeOnControl(GridControl1, TryCast(Sub() TileView1.SetRowCellValue(TileView1.RowCount - 1, Column1, linke), MethodInvoker))

                'Seccion de Autor de los Mods
                AppHelpers.InvokeOnControl(GridControl1, TryCast(Sub() TileView1.SetRowCellValue(TileView1.RowCount - 1, Column2, listaModsAutor(contador).ToString), MethodInvoker))

                'Seccion de descripcion de los mods
                AppHelpers.InvokeOnControl(GridControl1, TryCast(Sub() TileView1.SetRowCellValue(TileView1.RowCount - 1, Column3, listaModsDescripcion(contador).ToString), MethodInvoker))

                'Seccion de descarga de los mods
                AppHelpers.InvokeOnControl(GridControl1, TryCast(Sub() TileView1.SetRowCellValue(TileView1.RowCount - 1, Column5, listaModsDescargas(contador).ToString), MethodInvoker))

                'Seccion de fecha de los mods
                AppHelpers.InvokeOnControl(GridControl1, TryCast(Sub() TileView1.SetRowCellValue(TileView1.RowCount - 1, Column4, listaModsFecha(contador).ToString), MethodInvoker))

                'seccion de efecto de carga
                AppHelpers.InvokeOnControl(GridControl1, TryCast(Sub() TileView1.SetRowCellValue(TileView1.RowCount - 1, Column6, ImageResources.LoadingTileImage), MethodInvoker))

                'Seccion de vinculacion de los mods "NO VISIBLE"
                AppHelpers.InvokeOnControl(GridControl1, TryCast(Sub() TileView1.SetRowCellValue(TileView1.RowCount - 1, Column7, listaModsPagina(contador).ToString), MethodInvoker))

                'Seccion de Imagen del Mod
                AppHelpers.InvokeOnControl(GridControl1, TryCast(Sub() TileView1.SetRowCellValue(TileView1.RowCount - 1, Column8, listaModsImgLink(contador).ToString), MethodInvoker))

                ' The counter moves forward once per name, keeping every column on the same mod
                ' index.
                contador = contador + 1

            Next


            ' Only reached when the whole parse succeeds. The error path in RunWorkerCompleted
            ' removes row 0 and does not change Enabled.
            AppHelpers.InvokeOnControl(GridControl1, TryCast(Sub() GridControl1.Enabled = True, MethodInvoker))

            AppHelpers.InvokeOnControl(GridControl1, TryCast(Sub() TileView1.FocusedRowHandle = 0, MethodInvoker))

        Catch ex As Exception
            MsgGb6 = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' On error, row 0 is removed and a resolved information message is shown instead of the
    ''' exception text, and no image loading starts. On success, any running BackgroundWorker7 is
    ''' asked to cancel and waited for before it is started again.
    ''' </summary>
    Private Sub BackgroundWorker6_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker6.RunWorkerCompleted
        If MsgGb6 <> vbNullString Then
            AppHelpers.InvokeOnControl(GridControl1, TryCast(Sub() TileView1.DeleteRow(0), MethodInvoker))
            AppHelpers.ShowMessageBox(StringResolver.GetString(1216477688), StringResolver.GetString(1216477443), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If


        If BackgroundWorker7.IsBusy Then
            BackgroundWorker7.CancelAsync()
        End If
        ' CancelAsync only requests a stop, and RunWorkerAsync on a busy worker throws. This loop
        ' keeps pumping messages until the previous run has actually ended.
        Do While BackgroundWorker7.IsBusy : Application.DoEvents() : Loop

        BackgroundWorker7.RunWorkerAsync()


    End Sub

    ''' <summary>
    ''' When ComboBoxEdit1 closes, GridControl2 is reset to a loading placeholder row and
    ''' BackgroundWorker2 is restarted. The busy wait runs first so the worker is idle when it is
    ''' started. Any exception is swallowed, so the list closes normally either way.
    ''' </summary>
    Private Sub ComboBoxEdit1_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles ComboBoxEdit1.QueryCloseUp

        Try

            Do While BackgroundWorker2.IsBusy : Application.DoEvents() : Loop
            AppHelpers.InvokeOnControl(GridControl2, TryCast(Sub() GridControl2.DataSource = GetData2(), MethodInvoker))

            If BackgroundWorker2.IsBusy Then
                BackgroundWorker2.CancelAsync()
            End If

            BackgroundWorker2.RunWorkerAsync()


        Catch
        End Try

    End Sub

    Private Sub GridControl4_MouseDown(sender As Object, e As MouseEventArgs) Handles GridControl4.MouseDown
        If e.Button = MouseButtons.Right Then
            ' BeginInvoke runs the popup after the mouse-down handling finishes, at the cursor
            ' position read when the popup runs.
            BarManager1.Form.BeginInvoke(DirectCast(Sub() PopupMenu1.ShowPopup(Control.MousePosition), MethodInvoker))
        End If

    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick

        ' Binding GetData4's single empty row and then deleting it leaves GridControl4 bound to an
        ' empty list of the right type.
        AppHelpers.InvokeOnControl(GridControl4, TryCast(Sub() GridControl4.DataSource = GetData4(), MethodInvoker))
        AppHelpers.InvokeOnControl(GridControl4, TryCast(Sub() GridView3.DeleteRow(0), MethodInvoker))

    End Sub


    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        AppHelpers.InvokeOnControl(NavigationFrame1, TryCast(Sub() NavigationFrame1.SelectedPageIndex = 0, MethodInvoker))
    End Sub

    ''' <summary>
    ''' Returns to the first page like SimpleButton3 and also calls CambioCategoria.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        AppHelpers.InvokeOnControl(NavigationFrame1, TryCast(Sub() NavigationFrame1.SelectedPageIndex = 0, MethodInvoker))
        CambioCategoria()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        [Close]()
    End Sub


    ''' <summary>
    ''' Requests cancellation of all seven workers without waiting for them, stops Downloader and
    ''' updates the presence status with a resolved string. Any exception is swallowed so the form
    ''' still closes.
    ''' </summary>
    Private Sub FormModManager_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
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

            Downloader.Stop()
            AppHelpers.UpdatePresence(StringResolver.GetString(1216385870))

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Returns the text between each occurrence of startTag and the next endTag after it. IndexOf
    ''' returns -1 when no further startTag exists, which makes index equal startTag.Length - 1 and
    ''' ends the loop. Example with start &lt;b&gt; and end &lt;/b&gt; in
    ''' &lt;b&gt;x&lt;/b&gt;&lt;b&gt;y&lt;/b&gt;: index 3 gives x, index 11 gives y, then -1 + 3 = 2
    ''' stops it. A missing startTag gives an empty list.
    ''' </summary>
    Friend Shared Function GetTagContents(Source As String, startTag As String, endTag As String) As List(Of String)
        Dim index As Integer, result = New List(Of String)()
        index = Source.IndexOf(startTag) + startTag.Length

        Do Until index = startTag.Length - 1
            ' If no endTag follows a found startTag, IndexOf gives -1, the length becomes negative
            ' and Substring throws.
            result.Add(Source.Substring(index, Source.IndexOf(endTag, index) - index))
            index = Source.IndexOf(startTag, index) + startTag.Length
        Loop

        Return result
    End Function

    ''' <summary>
    ''' A single placeholder row with the loading image and empty text, shown while
    ''' BackgroundWorker2 fills GridControl2.
    ''' </summary>
    Private Function GetData2() As BindingList(Of Custom2)
        Dim result As BindingList(Of Custom2) = New BindingList(Of Custom2)

        result.Add(New Custom2() With {
            .Column1 = ImageResources.LoadingGridImage,
            .Column2 = String.Empty,
            .Column3 = String.Empty,
            .Column4 = String.Empty,
            .Column5 = String.Empty,
            .Column6 = String.Empty,
            .Column7 = String.Empty
        })

        Return result
    End Function

    ''' <summary>
    ''' A single row with empty text and a zero in Column5.
    ''' </summary>
    Private Function GetData3() As BindingList(Of Custom3)
        Dim result As BindingList(Of Custom3) = New BindingList(Of Custom3)

        result.Add(New Custom3() With {
            .Column2 = String.Empty,
            .Column4 = String.Empty,
            .Column5 = 0
        })

        Return result
    End Function

    Private Function GetData4() As BindingList(Of Custom4)
        Dim result As BindingList(Of Custom4) = New BindingList(Of Custom4)

        result.Add(New Custom4() With {
            .Column1 = String.Empty
        })

        Return result
    End Function

    ''' <summary>
    ''' Chooses one of two resolved format strings depending on whether value contains a resolved
    ''' substring, then formats CDbl(value) with it. CDbl parses with the current culture and throws
    ''' on non-numeric text.
    ''' </summary>
    Private Function checkIfValueIsDecimal(value As String) As String

        If value.Contains(StringResolver.GetString(1216404196)) = True Then
            checkIfValueIsDecimal = CDbl(value).ToString(StringResolver.GetString(1216477486))
        Else
            checkIfValueIsDecimal = CDbl(value).ToString(StringResolver.GetString(1216477501))
        End If
        Return checkIfValueIsDecimal
    End Function

    ''' <summary>
    ''' Picks a range by powers of 1024 and divides by the variable for that range: kilobyte is 2^0
    ''' = 1, megabyte 2^10, gigabyte 2^20, terabyte 2^30 and petabyte 2^40. For example, "2048"
    ''' falls in the megabyte range, 2048 / 1024 = 2, and a resolved suffix is appended. A quotient
    ''' of 1000 or more returns a fixed resolved string. Negative values or values of 2^50 or more
    ''' come back unchanged.
    ''' </summary>
    Private Function roundObjectSize(ObjectSize As String) As String

        Dim ObjectSizeLoad As Long
        Dim kilobyte As Integer = CType(2 ^ 0, Integer)
        Dim megabyte = CType(2 ^ 10, Integer)
        Dim gigabyte = CType(2 ^ 20, Integer)
        Dim terabyte As Long = 2 ^ 30
        Dim petabyte As Long = 2 ^ 40

        ' Non-numeric input throws here, before any range is checked.
        ObjectSizeLoad = CType(ObjectSize, Long)

        If (ObjectSizeLoad >= 0) AndAlso (ObjectSizeLoad <= megabyte - 1) Then

            If Not (CDbl(checkIfValueIsDecimal(CType(CDec(ObjectSize) / kilobyte, String))) >= 1000) Then
                ' In the first range the value is divided by 1 and is not passed through the
                ' decimal formatting. For example, "500" becomes "500" plus a resolved suffix,
                ' while "1000" gives the fixed resolved string.
                ObjectSize = CType(CType(ObjectSize, Integer) / 1, String) + StringResolver.GetString(1216477512)
            Else
                ObjectSize = StringResolver.GetString(1216477511)
            End If

        ElseIf (ObjectSizeLoad >= megabyte) AndAlso (ObjectSizeLoad <= gigabyte - 1) Then

            If Not (CDbl(checkIfValueIsDecimal(CType(CDec(ObjectSize) / megabyte, String))) >= 1000) Then
                ObjectSize = checkIfValueIsDecimal(CType(CDec(ObjectSize) / megabyte, String)) + StringResolver.GetString(1216477525)
            Else
                ObjectSize = StringResolver.GetString(1216477551)
            End If

        ElseIf (ObjectSizeLoad >= gigabyte) AndAlso (ObjectSizeLoad <= terabyte - 1) Then

            If Not (CDbl(checkIfValueIsDecimal(CType(CDec(ObjectSize) / gigabyte, String))) >= 1000) Then
                ObjectSize = checkIfValueIsDecimal(CType(CDec(ObjectSize) / gigabyte, String)) + StringResolver.GetString(1216477565)
            Else
                ObjectSize = StringResolver.GetString(1216477559)
            End If

        ElseIf (ObjectSizeLoad >= terabyte) AndAlso (ObjectSizeLoad <= petabyte - 1) Then

            If Not (CDbl(checkIfValueIsDecimal(CType(CDec(ObjectSize) / terabyte, String))) >= 1000) Then
                ObjectSize = checkIfValueIsDecimal(CType(CDec(ObjectSize) / terabyte, String)) + StringResolver.GetString(1216410039)
            Else
                ObjectSize = StringResolver.GetString(1216477317)
            End If

        ElseIf ObjectSizeLoad >= petabyte AndAlso ObjectSizeLoad <= petabyte * 1024 - 1 Then

            If Not (CDbl(checkIfValueIsDecimal(CType(CDec(ObjectSize) / petabyte, String))) >= 1000) Then
                ObjectSize = checkIfValueIsDecimal(CType(CDec(ObjectSize) / petabyte, String)) + StringResolver.GetString(1216477331)
            Else
                ObjectSize = StringResolver.GetString(1216477357)
            End If

        End If

        Return ObjectSize
    End Function


    ''' <summary>
    ''' Blocks in a DoEvents loop until PageWaiter sets Pageready, or for at most 15 seconds when no
    ''' page comes (the callers then read the cache file as it is).
    ''' </summary>
    Private Sub WaitForPageLoad()
        ' Creo un controlador de eventos temporal para capturar los eventos DocumentCompleted del WebBrowser1
        AddHandler WebBrowser1.DocumentCompleted, AddressOf PageWaiter

        ' The deadline is fixed once before the loop. Pageready is a shared field set only by
        ' PageWaiter.
        Dim limite As Date = Now.AddSeconds(15)
        ' Esto será True cuando se active el evento DocumentComplated, así que espero
        Do While Not Pageready = True AndAlso Now < limite
            Application.DoEvents() ' Permite que otros eventos se puedan completar mientras se está esperando
        Loop

        ' Restablezco este marcador porque de lo contrario nada pasará con la siguiente invocación de WaitForPageLoad
        Pageready = False
    End Sub

    ''' <summary>
    ''' DocumentCompleted can fire several times for one navigation, for example once per frame. The
    ''' flag is set, and this handler removed, only when the browser as a whole reports Complete.
    ''' </summary>
    Private Sub PageWaiter(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs)
        If WebBrowser1.ReadyState = WebBrowserReadyState.Complete Then
            Pageready = True

            ' Esto ya no es más necesario, así que me quito el manejador de eventos
            RemoveHandler WebBrowser1.DocumentCompleted, AddressOf PageWaiter
        End If
    End Sub

    ''' <summary>
    ''' Reads three nested properties of the sender by late binding, using resolved property names,
    ''' and writes the result to the cache file that BackgroundWorker6 parses. This handler is
    ''' attached through Handles, before WaitForPageLoad adds PageWaiter, so it runs first on each
    ''' event and the file is written before Pageready is set.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Dim mi_string As String = CStr(CallByName(CallByName(CallByName(sender, StringResolver.GetString(1216477371), CallType.Get), StringResolver.GetString(1216477384), CallType.Get), StringResolver.GetString(1216477381), CallType.Get))
        If My.Computer.FileSystem.DirectoryExists(SystemManagerCache) = False Then Directory.CreateDirectory(SystemManagerCache)
        AppHelpers.WriteTextFile(SystemManagerCache + StringResolver.GetString(1216464900), mi_string)
    End Sub


End Class
