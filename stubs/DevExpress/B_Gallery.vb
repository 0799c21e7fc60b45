' Stand-in for the DevExpress controls: the image gallery (GalleryControl, its gallery, groups and
' items, the click, thumbnail and custom-draw event arguments, and the gallery enums).
' GalleryControl draws its items as thumbnails in rows (with captions when ShowItemText is set),
' scrolls, asks GetThumbnailImage for an item without an Image before drawing it, lets
' CustomDrawItemImage paint an item's image, and raises ItemClick when an item is clicked.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Ribbon.Gallery
Imports DevExpress.XtraBars.Ribbon.ViewInfo

Namespace DevExpress.XtraBars.Ribbon.Gallery

    Public Enum GalleryScrollMode
        Smooth
    End Enum

    Public Enum ShowScrollBar
        Auto
        Show
    End Enum

    Public Enum GalleryItemAutoSizeMode
        Vertical
    End Enum

    Public Delegate Sub GalleryThumbnailImageEventHandler(sender As Object, e As GalleryThumbnailImageEventArgs)

    ''' <summary>Asks for the thumbnail of an item that has no Image.</summary>
    Public Class GalleryThumbnailImageEventArgs
        Inherits EventArgs

        Public Sub New(item As GalleryItem, size As Size)
            Me.Item = item
            DesiredThumbnailSize = size
        End Sub

        Public ReadOnly Property Item As GalleryItem
        Public ReadOnly Property DesiredThumbnailSize As Size
        Public Property ThumbnailImage As Image

        ''' <summary>A copy of the image scaled to fit the size (aspect ratio kept).</summary>
        Public Function CreateThumbnailImage(image As Image, size As Size) As Image
            If image Is Nothing Then Return Nothing
            If size.Width <= 0 OrElse size.Height <= 0 Then size = image.Size
            Dim scale = Math.Min(size.Width / image.Width, size.Height / image.Height)
            Dim w = Math.Max(1, CInt(image.Width * scale))
            Dim h = Math.Max(1, CInt(image.Height * scale))
            Dim bmp As New Bitmap(w, h)
            Using g = Graphics.FromImage(bmp)
                g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                g.DrawImage(image, New Rectangle(0, 0, w, h))
            End Using
            Return bmp
        End Function
    End Class

    Public Class GalleryOptionsImageLoad
        ''' <summary>
        ''' AnimationType and AsyncLoad are stored only. This stub asks for thumbnails synchronously
        ''' while painting and shows them without animation. In DevExpress, setting AsyncLoad loads
        ''' the images in the background.
        ''' </summary>
        Public Property AnimationType As Object
        Public Property AsyncLoad As Boolean
    End Class

    Public Class GalleryAppearances
        Public ReadOnly Property GroupCaption As New AppearanceObject()
        Public ReadOnly Property ItemCaptionAppearance As New StateAppearances()
    End Class

    ''' <summary>The gallery of a GalleryControl: groups of items and the display settings.</summary>
    Public Class GalleryControlGallery
        Private ReadOnly _groups As GalleryItemGroupCollection
        Private _update As Integer
        Friend Owner As GalleryControl

        Public Event ItemClick As GalleryItemClickEventHandler
        Public Event GetThumbnailImage As GalleryThumbnailImageEventHandler
        Public Event CustomDrawItemImage As GalleryItemCustomDrawEventHandler

        Public Sub New()
            _groups = New GalleryItemGroupCollection(Me)
        End Sub

        Public ReadOnly Property Groups As GalleryItemGroupCollection
            Get
                Return _groups
            End Get
        End Property

        Public ReadOnly Property Appearance As New GalleryAppearances()
        Public ReadOnly Property OptionsImageLoad As New GalleryOptionsImageLoad()
        ''' <summary>
        ''' AllowMarqueeSelection and HoverImageSize are never read in this stub. No marquee
        ''' selection is offered and no enlarged image is shown on hover, unlike DevExpress, which
        ''' supports both.
        ''' </summary>
        Public Property AllowMarqueeSelection As Boolean
        Public Property ContentHorzAlignment As HorzAlignment
        Public Property HoverImageSize As Size
        Public Property ImageSize As Size = New Size(64, 64)
        Public Property ItemAutoSizeMode As GalleryItemAutoSizeMode
        ''' <summary>
        ''' ItemImageLayout is stored only. This stub always scales each image to fit ImageSize with
        ''' its aspect ratio kept, whatever this value says.
        ''' </summary>
        Public Property ItemImageLayout As Object
        Public Property ItemSize As Size
        ''' <summary>
        ''' ScrollMode and ScrollSpeed are stored only, and scrolling is the plain AutoScroll of
        ''' ScrollableControl. DevExpress animates the scrolling in Smooth mode at the set speed.
        ''' </summary>
        Public Property ScrollMode As GalleryScrollMode
        Public Property ScrollSpeed As Single = 1.0F
        Public Property ShowGroupCaption As Boolean = True
        Public Property ShowItemText As Boolean
        Public Property ShowScrollBar As ShowScrollBar
        Public Property ColumnCount As Integer

        Public Sub BeginUpdate()
            _update += 1
        End Sub

        Public Sub EndUpdate()
            If _update > 0 Then _update -= 1
            If _update = 0 Then Changed()
        End Sub

        ''' <summary>Lays the items out again and repaints.</summary>
        Friend Sub Changed()
            If _update > 0 OrElse Owner Is Nothing Then Return
            Owner.ItemsChanged()
        End Sub

        Public Function GetAllItems() As List(Of GalleryItem)
            Dim all As New List(Of GalleryItem)()
            For Each g In _groups
                all.AddRange(g.Items)
            Next
            Return all
        End Function

        Friend Sub RaiseItemClick(e As GalleryItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub

        Friend Sub RaiseGetThumbnailImage(e As GalleryThumbnailImageEventArgs)
            RaiseEvent GetThumbnailImage(Me, e)
        End Sub

        Friend Sub RaiseCustomDrawItemImage(e As GalleryItemCustomDrawEventArgs)
            RaiseEvent CustomDrawItemImage(Me, e)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Ribbon.ViewInfo

    Public Class GalleryItemImageInfo
        Public Property IsLoaded As Boolean
        Public Property Image As Image
    End Class

    ''' <summary>What is known about an item while it is drawn.</summary>
    Public Class GalleryItemViewInfo
        Public Sub New(item As GalleryItem, bounds As Rectangle, image As Image)
            Me.Item = item
            Me.Bounds = bounds
            ImageInfo = New GalleryItemImageInfo() With {.IsLoaded = image IsNot Nothing, .Image = image}
        End Sub
        Public ReadOnly Property Item As GalleryItem
        Public ReadOnly Property Bounds As Rectangle
        Public ReadOnly Property ImageInfo As GalleryItemImageInfo
    End Class
End Namespace

Namespace DevExpress.XtraBars.Ribbon

    Public Enum GalleryItemGroupCaptionAlignment
        Center
    End Enum

    Public Delegate Sub GalleryItemClickEventHandler(sender As Object, e As GalleryItemClickEventArgs)
    Public Delegate Sub GalleryItemCustomDrawEventHandler(sender As Object, e As GalleryItemCustomDrawEventArgs)

    Public Class GalleryItemClickEventArgs
        Inherits EventArgs
        Public Sub New(gallery As GalleryControlGallery, item As GalleryItem)
            Me.Gallery = gallery
            Me.Item = item
        End Sub
        Public ReadOnly Property Gallery As GalleryControlGallery
        Public ReadOnly Property Item As GalleryItem
    End Class

    ''' <summary>Lets the code draw an item's image; Cache is the Graphics to draw with.</summary>
    Public Class GalleryItemCustomDrawEventArgs
        Inherits EventArgs
        Public Sub New(g As Graphics, itemInfo As GalleryItemViewInfo, bounds As Rectangle)
            Cache = g
            Me.ItemInfo = itemInfo
            Me.Bounds = bounds
        End Sub
        ''' <summary>
        ''' Cache is a plain Graphics in this stub, whereas in DevExpress it is a GraphicsCache.
        ''' Handler code that calls GraphicsCache members will not build against this stub.
        ''' </summary>
        Public ReadOnly Property Cache As Graphics
        Public ReadOnly Property ItemInfo As GalleryItemViewInfo
        Public ReadOnly Property Item As GalleryItem
            Get
                Return ItemInfo.Item
            End Get
        End Property
        Public ReadOnly Property Bounds As Rectangle
        Public Property Handled As Boolean
    End Class

    ''' <summary>One image of a gallery.</summary>
    Public Class GalleryItem
        Private _image As Image
        Private _caption As String = ""
        Friend Group As GalleryItemGroup
        Friend Thumbnail As Image
        Friend ThumbnailAsked As Boolean

        Public Sub New()
        End Sub

        Public Sub New(image As Image, caption As String, description As String)
            _image = image
            _caption = If(caption, "")
            Me.Description = description
        End Sub

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                Thumbnail = Nothing
                ThumbnailAsked = False
                Notify()
            End Set
        End Property

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Notify()
            End Set
        End Property

        Public Property Description As String
        Public Property Tag As Object
        Public Property Visible As Boolean = True

        Private Sub Notify()
            If Group IsNot Nothing Then Group.Notify()
        End Sub

        Public Overrides Function ToString() As String
            Return _caption
        End Function
    End Class

    Public Class GalleryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of GalleryItem)

        Private ReadOnly _group As GalleryItemGroup

        Public Sub New(group As GalleryItemGroup)
            _group = group
        End Sub

        Public Sub AddRange(items As GalleryItem())
            If items Is Nothing Then Return
            For Each i In items
                If i IsNot Nothing Then Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GalleryItem)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing Then item.Group = _group
            _group.Notify()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _group.Notify()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _group.Notify()
        End Sub
    End Class

    Public Class GalleryItemGroup
        Private ReadOnly _items As GalleryItemCollection
        Friend Gallery As GalleryControlGallery

        Public Sub New()
            _items = New GalleryItemCollection(Me)
        End Sub

        Public ReadOnly Property Items As GalleryItemCollection
            Get
                Return _items
            End Get
        End Property

        Public Property Caption As String = ""
        Public Property CaptionAlignment As GalleryItemGroupCaptionAlignment
        Public Property Visible As Boolean = True

        Friend Sub Notify()
            If Gallery IsNot Nothing Then Gallery.Changed()
        End Sub
    End Class

    Public Class GalleryItemGroupCollection
        Inherits System.Collections.ObjectModel.Collection(Of GalleryItemGroup)

        Private ReadOnly _gallery As GalleryControlGallery

        Public Sub New(gallery As GalleryControlGallery)
            _gallery = gallery
        End Sub

        Public Sub AddRange(groups As GalleryItemGroup())
            If groups Is Nothing Then Return
            For Each g In groups
                If g IsNot Nothing Then Add(g)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GalleryItemGroup)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing Then item.Gallery = _gallery
            _gallery.Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _gallery.Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _gallery.Changed()
        End Sub
    End Class

    ''' <summary>Hosts the gallery's client area in the designer; kept hidden here.</summary>
    Public Class GalleryControlClient
        Inherits Control
        Public Sub New()
            Visible = False
        End Sub
        Public Property GalleryControl As GalleryControl
    End Class

    ''' <summary>Draws the gallery's items as thumbnails and raises the gallery events.</summary>
    Public Class GalleryControl
        Inherits ScrollableControl
        Implements ISupportInitialize

        Private ReadOnly _gallery As New GalleryControlGallery()
        Private ReadOnly _layout As New List(Of KeyValuePair(Of GalleryItem, Rectangle))()
        Private ReadOnly _captions As New List(Of KeyValuePair(Of String, Rectangle))()
        Private _selected As GalleryItem
        Private _hot As GalleryItem
        Private _layoutDirty As Boolean = True

        Public Sub New()
            _gallery.Owner = Me
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            AutoScroll = True
            BackColor = SystemColors.Window
            Size = New Size(300, 200)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Gallery As GalleryControlGallery
            Get
                Return _gallery
            End Get
        End Property

        Public Property StyleController As Object

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _gallery.BeginUpdate()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _gallery.EndUpdate()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is GalleryControlClient Then
                e.Control.Visible = False
                e.Control.Size = Size.Empty
            End If
        End Sub

        Friend Sub ItemsChanged()
            Try
                If IsHandleCreated AndAlso InvokeRequired Then
                    BeginInvoke(New MethodInvoker(AddressOf ItemsChangedCore))
                Else
                    ItemsChangedCore()
                End If
            Catch
            End Try
        End Sub

        Private Sub ItemsChangedCore()
            _layoutDirty = True
            If _selected IsNot Nothing AndAlso Not _gallery.GetAllItems().Contains(_selected) Then _selected = Nothing
            UpdateLayout()
            Invalidate()
        End Sub

        Private Function ImageBox() As Size
            Dim s = _gallery.ImageSize
            If s.Width <= 0 OrElse s.Height <= 0 Then s = New Size(64, 64)
            Return s
        End Function

        Private Function TextHeight() As Integer
            If Not _gallery.ShowItemText Then Return 0
            Dim f = If(_gallery.Appearance.ItemCaptionAppearance.Normal.Font, Font)
            Return TextRenderer.MeasureText("Ag", f).Height + 2
        End Function

        ''' <summary>Places the items in rows that fit the width.</summary>
        Private Sub UpdateLayout()
            _layout.Clear()
            _captions.Clear()
            Dim img = ImageBox()
            Dim cellW = If(_gallery.ItemSize.Width > 0, _gallery.ItemSize.Width, img.Width + 12)
            Dim cellH = Math.Max(_gallery.ItemSize.Height, img.Height + 12 + TextHeight())
            Dim width = Math.Max(cellW, ClientSize.Width - 8)
            Dim cols = If(_gallery.ColumnCount > 0, _gallery.ColumnCount, Math.Max(1, width \ cellW))
            Dim y = 4
            Dim capH = TextRenderer.MeasureText("Ag", Font).Height + 6
            For Each g In _gallery.Groups
                If Not g.Visible Then Continue For
                If _gallery.ShowGroupCaption AndAlso Not String.IsNullOrEmpty(g.Caption) Then
                    _captions.Add(New KeyValuePair(Of String, Rectangle)(g.Caption, New Rectangle(4, y, width, capH)))
                    y += capH
                End If
                Dim shown = g.Items.Where(Function(i) i.Visible).ToList()
                Dim inRow = Math.Min(cols, Math.Max(1, shown.Count))
                Dim left = 4
                If _gallery.ContentHorzAlignment = HorzAlignment.Center Then left = Math.Max(4, (ClientSize.Width - inRow * cellW) \ 2)
                For i = 0 To shown.Count - 1
                    Dim r = New Rectangle(left + (i Mod cols) * cellW, y + (i \ cols) * cellH, cellW, cellH)
                    _layout.Add(New KeyValuePair(Of GalleryItem, Rectangle)(shown(i), r))
                Next
                y += ((shown.Count + cols - 1) \ cols) * cellH + 4
            Next
            AutoScrollMinSize = New Size(0, y + 4)
            _layoutDirty = False
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            _layoutDirty = True
            Invalidate()
        End Sub

        ''' <summary>The image shown for an item: its Image, or the thumbnail asked for once.</summary>
        Private Function ShownImage(item As GalleryItem) As Image
            If item.Image IsNot Nothing Then Return item.Image
            If Not item.ThumbnailAsked Then
                item.ThumbnailAsked = True
                Dim e As New GalleryThumbnailImageEventArgs(item, ImageBox())
                Try
                    _gallery.RaiseGetThumbnailImage(e)
                Catch
                End Try
                item.Thumbnail = e.ThumbnailImage
            End If
            Return item.Thumbnail
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _layoutDirty Then UpdateLayout()
            Dim g = e.Graphics
            Dim off = AutoScrollPosition
            Dim visible = ClientRectangle
            Dim capFont = If(_gallery.Appearance.GroupCaption.Font, Font)
            For Each c In _captions
                Dim r = c.Value
                r.Offset(off)
                If r.IntersectsWith(visible) Then TextRenderer.DrawText(g, c.Key, capFont, r, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            Next
            Dim img = ImageBox()
            Dim th = TextHeight()
            ' Only the Normal state of ItemCaptionAppearance is used, even for the hot and
            ' selected items. DevExpress also applies the Hovered and Pressed appearances to
            ' captions in those states.
            Dim textFont = If(_gallery.Appearance.ItemCaptionAppearance.Normal.Font, Font)
            For Each kv In _layout.ToList()
                Dim item = kv.Key
                Dim cell = kv.Value
                cell.Offset(off)
                If Not cell.IntersectsWith(visible) Then Continue For
                If item Is _selected Then
                    Using b As New SolidBrush(SystemColors.Highlight)
                        g.FillRectangle(b, Rectangle.Inflate(cell, -1, -1))
                    End Using
                ElseIf item Is _hot Then
                    Using b As New SolidBrush(SystemColors.ControlLight)
                        g.FillRectangle(b, Rectangle.Inflate(cell, -1, -1))
                    End Using
                End If
                Dim imgRect As New Rectangle(cell.X + (cell.Width - img.Width) \ 2, cell.Y + 6, img.Width, img.Height)
                Dim im = ShownImage(item)
                Dim custom As New GalleryItemCustomDrawEventArgs(g, New GalleryItemViewInfo(item, cell, im), imgRect)
                Try
                    _gallery.RaiseCustomDrawItemImage(custom)
                Catch
                End Try
                If Not custom.Handled AndAlso im IsNot Nothing Then
                    Try
                        Dim scale = Math.Min(img.Width / im.Width, img.Height / im.Height)
                        Dim w = Math.Max(1, CInt(im.Width * scale))
                        Dim h = Math.Max(1, CInt(im.Height * scale))
                        g.DrawImage(im, New Rectangle(imgRect.X + (imgRect.Width - w) \ 2, imgRect.Y + (imgRect.Height - h) \ 2, w, h))
                    Catch
                    End Try
                End If
                If Not custom.Handled AndAlso im Is Nothing Then
                    ' No image yet: a frame with the caption, so the item can still be seen and clicked.
                    g.DrawRectangle(SystemPens.ControlDark, imgRect)
                    If th = 0 Then TextRenderer.DrawText(g, item.Caption, textFont, imgRect, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak Or TextFormatFlags.EndEllipsis)
                End If
                If th > 0 Then
                    Dim tr As New Rectangle(cell.X + 2, imgRect.Bottom + 2, cell.Width - 4, th)
                    Dim fore = If(item Is _selected, SystemColors.HighlightText, ForeColor)
                    TextRenderer.DrawText(g, item.Caption, textFont, tr, fore, TextFormatFlags.HorizontalCenter Or TextFormatFlags.EndEllipsis)
                End If
            Next
        End Sub

        ''' <summary>The item under a point of the control, or Nothing.</summary>
        Public Function ItemAt(pt As Point) As GalleryItem
            If _layoutDirty Then UpdateLayout()
            Dim p = New Point(pt.X - AutoScrollPosition.X, pt.Y - AutoScrollPosition.Y)
            For Each kv In _layout
                If kv.Value.Contains(p) Then Return kv.Key
            Next
            Return Nothing
        End Function

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim it = ItemAt(e.Location)
            If it IsNot _hot Then
                _hot = it
                Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            If _hot IsNot Nothing Then
                _hot = Nothing
                Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If CanFocus Then Focus()
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim it = ItemAt(e.Location)
            If it Is Nothing Then Return
            _selected = it
            Invalidate()
            Dim args As New GalleryItemClickEventArgs(_gallery, it)
            _gallery.RaiseItemClick(args)
        End Sub
    End Class
End Namespace
