' Lets the user pick, import or delete an icon image from the files in the app's images\icon
' folder, and hands the chosen path and caption back through Form1.rutaicono and
' Form1.nombreicono. FakeBackground rebuilds the gallery from that folder, and the gallery then
' asks GetThumbnailImage for each thumbnail. GetThumbnailImage also caches GIF files in images and
' starts their animation, so CustomDrawItemImage can paint the current frame and OnFrameChanged
' repaints when a frame changes. A gallery click or an import fills SelectRutaicono and
' SelectNombreIcono, which the preview, Ok and Button3 then read.
Imports System.IO


Public Class FormIconUniversal

    ''' <summary>
    ''' Created by FakeBackground when the folder exists and passed to ImageAnimator.Animate, so
    ''' each GIF frame change calls OnFrameChanged.
    ''' </summary>
    Private handler As EventHandler

    ''' <summary>
    ''' One decoded image per animated gallery item, added once each; entries stay even after the
    ''' gallery items are cleared.
    ''' </summary>
    Private images As New Dictionary(Of DevExpress.XtraBars.Ribbon.GalleryItem, System.Drawing.Image)()

    Private Rutas As String
    ''' <summary>
    ''' Path and caption of the current selection; Nothing until an item is clicked or a file is
    ''' imported, which Button3 checks before deleting.
    ''' </summary>
    Private SelectRutaicono As String
    Private SelectNombreIcono As String

    Private Sub FormIconUniversal_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        CheckForIllegalCrossThreadCalls = False

        Rutas = Nothing
        SelectRutaicono = Nothing
        SelectNombreIcono = Nothing

        ' The form opens with the default picture, and both action buttons stay disabled until
        ' something is selected.
        AppHelpers.InvokeOnControl(ImageDemo, Sub() ImageDemo.Image = ImageResources._512_CDs_AND_DVDs_128)

        AppHelpers.InvokeOnControl(Button3, Sub() Button3.Enabled = False)

        AppHelpers.InvokeOnControl(Ok, Sub() Ok.Enabled = False)


        Try
            FakeBackground()
        Catch

        End Try

    End Sub

    Private Sub FakeBackground()

        Try
            ' The first group must already exist; clearing it first keeps repeated rebuilds after
            ' an import or delete from duplicating items.
            AppHelpers.InvokeOnControl(GalleryControl1, Sub() GalleryControl1.Gallery.Groups(0).Items.Clear())


            Rutas = Nothing


            ' Without the folder the gallery stays empty and no thumbnail is requested.
            If My.Computer.FileSystem.DirectoryExists(Form1.UbicacionActualApp & "\images\icon") Then

                Dim group = GalleryControl1.Gallery.Groups(0)

                ' BeginUpdate and EndUpdate bracket the adds, so the gallery lays out once for the
                ' whole folder.
                AppHelpers.InvokeOnControl(GalleryControl1, Sub() GalleryControl1.Gallery.BeginUpdate())

                For Each file_nombres As String In Directory.GetFiles(Form1.UbicacionActualApp & "\images\icon")
                    ' The caption is the bare file name, and the description and Tag hold the full
                    ' path. For example, "...\images\icon\disk.png" gives the caption "disk". The
                    ' item image is Nothing, so the picture comes from GetThumbnailImage.
                    group.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(Nothing, Path.GetFileNameWithoutExtension(file_nombres), file_nombres) With {.Tag = file_nombres})
                Next file_nombres

                AppHelpers.InvokeOnControl(GalleryControl1, Sub() GalleryControl1.Gallery.EndUpdate())

                handler = New EventHandler(AddressOf OnFrameChanged)
            End If

        Catch ex As Exception
            AppHelpers.ShowMessageBox(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try

    End Sub

    Private Sub OnFrameChanged(ByVal o As Object, ByVal e As EventArgs)
        AppHelpers.InvokeOnControl(GalleryControl1, Sub() GalleryControl1.Invalidate())
    End Sub
    Private Sub Gallery_CustomDrawItemImage(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemCustomDrawEventArgs) Handles GalleryControl1.Gallery.CustomDrawItemImage
        ' Once the item's image is loaded, UpdateFrames moves animated images to their current
        ' frame. Drawing the cached GIF and setting Handled replaces the default still thumbnail.
        If (TryCast(e.ItemInfo, DevExpress.XtraBars.Ribbon.ViewInfo.GalleryItemViewInfo).ImageInfo.IsLoaded) Then
            ImageAnimator.UpdateFrames()

            If images.ContainsKey(e.Item) Then
                e.Cache.DrawImage(images(e.Item), e.Bounds)
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub GalleryControl1_Gallery_ItemClick(sender As System.Object, e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles GalleryControl1.Gallery.ItemClick
        Try


            SelectNombreIcono = e.Item.Caption

            SelectRutaicono = e.Item.Description

            AppHelpers.InvokeOnControl(Button3, Sub() Button3.Enabled = True)
            AppHelpers.InvokeOnControl(Ok, Sub() Ok.Enabled = True)

            ' The preview loads the full file rather than the 58 by 58 thumbnail.
            AppHelpers.InvokeOnControl(ImageDemo, Sub() ImageDemo.Image = AppHelpers.LoadImageFile(SelectRutaicono))
        Catch

        End Try
    End Sub

    Private Sub GalleryControl1_Gallery_GetThumbnailImage(sender As Object, e As DevExpress.XtraBars.Ribbon.Gallery.GalleryThumbnailImageEventArgs) Handles GalleryControl1.Gallery.GetThumbnailImage
        Dim path As String = Convert.ToString(e.Item.Tag)

        ' The match is a case-sensitive substring test, so a path ending in ".GIF" is shown but
        ' not animated.
        If (path.Contains(".gif") AndAlso Not images.ContainsKey(e.Item)) Then
            ' The file is read fully into memory first, so the decoded image is built from bytes
            ' rather than from an open file stream.
            Dim bt As Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(path)))
            images.Add(e.Item, bt)
            ImageAnimator.Animate(bt, handler)
        End If

        ' Every item, GIF or not, gets a 58 by 58 thumbnail.
        e.ThumbnailImage = e.CreateThumbnailImage(AppHelpers.LoadImageFile(Convert.ToString(e.Item.Tag)), New Size(58, 58))
    End Sub

    Private Sub Ok_Click(sender As Object, e As EventArgs) Handles Ok.Click

        ' Form1 receives the selection before the extension test, so it keeps it even when the
        ' form stays open.
        Form1.rutaicono = SelectRutaicono
        Form1.nombreicono = SelectNombreIcono

        Rutas = SelectRutaicono
        ' The lowercase extension makes "Logo.PNG" pass as ".png"; a path without an extension
        ' leaves the form open with no message.
        Dim extension As String = System.IO.Path.GetExtension(Rutas).ToLower
        If extension.Length > 0 Then
            If extension = ".png" Or extension = ".jpg" Or extension = ".bmp" Or extension = ".gif" Or extension = ".ico" Then
                Me.Close()
            Else
                AppHelpers.InvokeOnControl(ImageDemo, Sub() ImageDemo.Image = ImageResources._512_CDs_AND_DVDs_128)
                AppHelpers.ShowMessageBox("File Selected is NOT an IMAGE.", "Notice", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        End If

    End Sub


    Private Sub FileDialog_Click(sender As Object, e As EventArgs) Handles fileDialog.Click

        Dim dr As DialogResult = OpenFileDialog1.ShowDialog()
        ' The name is 14 digits: day, month, four-digit year, hour, minute and second. Two imports
        ' in the same second get the same name, and the second copy overwrites the first.
        Dim NombreSalt As String = $"{DateTime.Now:ddMMyyyyHHmmss}"

        If dr = System.Windows.Forms.DialogResult.OK Then
            Rutas = OpenFileDialog1.FileName


            Dim extension As String = System.IO.Path.GetExtension(Rutas).ToLower

            If extension.Length > 0 Then

                If extension = ".png" Or extension = ".jpg" Or extension = ".bmp" Or extension = ".gif" Or extension = ".ico" Then

                    ' The file is copied into the gallery folder under the timestamp name, keeping
                    ' its original extension.
                    Dim salvos As String = Form1.UbicacionActualApp & "\images\icon" & "\" & NombreSalt & extension

                    My.Computer.FileSystem.CopyFile(Rutas, salvos, True)

                    AppHelpers.InvokeOnControl(Ok, Sub() Ok.Enabled = True)

                    Form1.nombreicono = NombreSalt
                    Form1.rutaicono = salvos
                    SelectNombreIcono = NombreSalt
                    SelectRutaicono = salvos

                    AppHelpers.InvokeOnControl(ImageDemo, Sub() ImageDemo.Image = AppHelpers.LoadImageFile(Form1.rutaicono))
                    ' The gallery is rebuilt so the copied file appears. The rebuild resets Rutas,
                    ' but the selection fields keep the new path.
                    FakeBackground()

                Else
                    Rutas = Nothing
                    AppHelpers.InvokeOnControl(ImageDemo, Sub() ImageDemo.Image = ImageResources._512_CDs_AND_DVDs_128)
                    AppHelpers.ShowMessageBox("File Selected is NOT an IMAGE.", "Notice", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If


            End If
        End If

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ' Deletes the icon clicked in the gallery or the one just imported.
        If SelectRutaicono = Nothing Then

            AppHelpers.ShowMessageBox("No Icon Selected for Be Deleted.", "Notice", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If
        Try

            Dim deleteicon As String = SelectRutaicono

            If AppHelpers.ShowMessageBox("Are u SURE to DELETE the Current Icon? This action Can NOT Be fully Undone. ", "Notice", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                If My.Computer.FileSystem.FileExists(deleteicon) Then
                    ' The FileExists guard lets a missing file pass silently, and the UI is still
                    ' reset afterwards.
                    File.Delete(deleteicon)
                End If
                ' Form1 gets a fixed caption and no path, so the caller sees that no icon is
                ' chosen.
                Form1.nombreicono = "My Easter Egg"
                Form1.rutaicono = Nothing

                AppHelpers.InvokeOnControl(ImageDemo, Sub() ImageDemo.Image = ImageResources._512_CDs_AND_DVDs_128)
                AppHelpers.InvokeOnControl(Button3, Sub() Button3.Enabled = False)
                AppHelpers.InvokeOnControl(Ok, Sub() Ok.Enabled = False)
                FakeBackground()

            End If
        Catch
            AppHelpers.ShowMessageBox("An ERROR Was Occurred During Operation.", "Notice", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub
End Class
