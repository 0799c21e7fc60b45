' Stand-in for the DevExpress controls: DevExpress.XtraBars (BarManager, bars, bar items, popup
' menus). The bars are shown as WinForms ToolStrips (top) and a StatusStrip (bottom) on the
' manager's Form; popup menus and sub items are ContextMenuStrips / drop-downs. Changes made to an
' item at run time (Caption, Enabled, Visibility, EditValue, Checked, image) update what is shown.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars

    ''' <summary>
    ''' Has no OnlyInCustomizing member (2), which DevExpress defines. Here Never hides every view
    ''' of the item, and OnlyInRuntime shows it just as Always does.
    ''' </summary>
    Public Enum BarItemVisibility
        Always = 0
        Never = 1
        OnlyInRuntime = 3
    End Enum

    Public Enum BarItemPaintStyle
        Caption = 1
        CaptionGlyph = 3
    End Enum

    Public Enum BarLinkUserDefines
        Caption = 1
        PaintStyle = 4
        Width = 8
    End Enum

    Public Enum BarItemLinkAlignment
        Right = 2
    End Enum

    Public Enum BarStaticItemSize
        Content = 1
        Spring = 2
    End Enum

    Public Enum BarButtonStyle
        DropDown = 1
    End Enum

    Public Enum BarDockStyle
        Left = 1
        Top = 2
        Right = 3
        Bottom = 4
    End Enum

    Public Enum BarCanDockStyle
        Bottom = 16
        All = 63
    End Enum

    Public Enum BarItemContentAlignment
        Far = 3
    End Enum

    Public Enum BarItemImageToTextAlignment
        BeforeText = 1
    End Enum

    ''' <summary>Where and how an item is linked into a bar, sub item or popup menu.</summary>
    Public Class LinkPersistInfo
        Public Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Property UserDefine As BarLinkUserDefines
        Public Property UserCaption As String = ""
        Public Property Visible As Boolean = True
        Public Property UserWidth As Integer
        Public Property UserPaintStyle As BarItemPaintStyle

        Public Sub New()
        End Sub
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.UserDefine = userDefine
            Me.Item = item
            Me.UserPaintStyle = paintStyle
        End Sub
        ''' <summary>
        ''' The mostRecentlyUsed argument is dropped, and so is the glyph argument of the longer
        ''' overload below. DevExpress keeps both with the link, but here a link always shows its
        ''' item's own image.
        ''' </summary>
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, mostRecentlyUsed As Boolean, visible As Boolean, width As Integer)
            Me.UserDefine = userDefine
            Me.Item = item
            Me.UserCaption = caption
            Me.BeginGroup = beginGroup
            Me.Visible = visible
            Me.UserWidth = width
        End Sub
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, mostRecentlyUsed As Boolean, visible As Boolean, width As Integer, glyph As Image, paintStyle As BarItemPaintStyle)
            Me.New(userDefine, item, caption, beginGroup, mostRecentlyUsed, visible, width)
            Me.UserPaintStyle = paintStyle
        End Sub
    End Class

    Public Class LinksInfo
        Inherits System.Collections.ObjectModel.Collection(Of LinkPersistInfo)
        Public Event CollectionChanged As EventHandler
        Public Sub AddRange(links As LinkPersistInfo())
            If links Is Nothing Then Return
            For Each l In links
                MyBase.InsertItem(Count, l)
            Next
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As LinkPersistInfo)
            MyBase.InsertItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A shown instance of an item (one per place it appears).</summary>
    Public Class BarItemLink
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Info As LinkPersistInfo
        Friend Sub New(item As BarItem, info As LinkPersistInfo)
            Me.Item = item
            Me.Info = info
        End Sub
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
        Public Sub New(item As BarItem, link As BarItemLink)
            Me.Item = item
            Me.Link = link
        End Sub
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class ItemAppearances
        Inherits StateAppearances
    End Class

    ''' <summary>Base of all bar items. Keeps the ToolStripItems that show it and updates them.</summary>
    Public Class BarItem
        Inherits Component
        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visibility As BarItemVisibility = BarItemVisibility.Always
        Private ReadOnly _imageOptions As New ImageOptions()
        Private ReadOnly _views As New List(Of ToolStripItem)()
        Private _superTip As SuperToolTip
        Private _hint As String = ""

        Public Event ItemClick As ItemClickEventHandler

        Public Sub New()
            AddHandler _imageOptions.Changed, Sub(s, e) UpdateViews()
        End Sub

        Public Property Manager As BarManager
        Public Property Id As Integer
        Public Property Name As String = ""
        Public Property Alignment As BarItemLinkAlignment
        Public Property Border As Global.DevExpress.XtraEditors.Controls.BorderStyles
        Public Property AccessibleDescription As String
        Public Property ContentHorizontalAlignment As BarItemContentAlignment
        Public Property ImageToTextAlignment As BarItemImageToTextAlignment
        Public Property AllowRightClickInMenu As Boolean = True
        Public ReadOnly Property ItemAppearance As New ItemAppearances()
        Public ReadOnly Property ItemInMenuAppearance As New ItemAppearances()
        Public ReadOnly Property Appearance As New AppearanceObject()

        Public ReadOnly Property ImageOptions As ImageOptions
            Get
                Return _imageOptions
            End Get
        End Property

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                UpdateViews()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                UpdateViews()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value
                UpdateViews()
            End Set
        End Property

        Public Property SuperTip As SuperToolTip
            Get
                Return _superTip
            End Get
            Set(value As SuperToolTip)
                _superTip = value
                UpdateViews()
            End Set
        End Property

        Friend ReadOnly Property IsShown As Boolean
            Get
                Return _visibility = BarItemVisibility.Always OrElse _visibility = BarItemVisibility.OnlyInRuntime
            End Get
        End Property

        Private Function LiveViews() As List(Of ToolStripItem)
            SyncLock _views
                _views.RemoveAll(Function(v) v Is Nothing OrElse v.IsDisposed)
                Return New List(Of ToolStripItem)(_views)
            End SyncLock
        End Function

        ''' <summary>Makes the ToolStripItem that shows this item at one link.</summary>
        Friend Function CreateView(info As LinkPersistInfo, inMenu As Boolean, inStatusBar As Boolean) As ToolStripItem
            Dim v = CreateViewCore(inMenu, inStatusBar)
            Dim link As New BarItemLink(Me, info)
            v.Tag = link
            If info IsNot Nothing AndAlso (info.UserDefine And BarLinkUserDefines.Width) <> 0 AndAlso info.UserWidth > 0 Then
                v.AutoSize = False
                v.Width = info.UserWidth
            End If
            If Alignment = BarItemLinkAlignment.Right Then v.Alignment = ToolStripItemAlignment.Right
            If Not inMenu AndAlso info IsNot Nothing AndAlso (info.UserDefine And BarLinkUserDefines.PaintStyle) <> 0 AndAlso info.UserPaintStyle = BarItemPaintStyle.Caption Then
                v.DisplayStyle = ToolStripItemDisplayStyle.Text
            End If
            Dim f = If(inMenu, ItemInMenuAppearance.Normal.Font, Nothing)
            If f Is Nothing Then f = ItemAppearance.Normal.Font
            If f IsNot Nothing Then v.Font = f
            SyncLock _views
                _views.Add(v)
            End SyncLock
            ApplyTo(v)
            Return v
        End Function

        Protected Overridable Function CreateViewCore(inMenu As Boolean, inStatusBar As Boolean) As ToolStripItem
            Dim v As ToolStripItem
            If inMenu Then
                v = New ToolStripMenuItem()
            Else
                v = New ToolStripButton()
            End If
            AddHandler v.Click, AddressOf OnViewClick
            Return v
        End Function

        Protected Sub OnViewClick(sender As Object, e As EventArgs)
            Dim v = TryCast(sender, ToolStripItem)
            Dim link = If(v IsNot Nothing, TryCast(v.Tag, BarItemLink), Nothing)
            PerformClick(link)
        End Sub

        ''' <summary>Applies the item's current state to one shown ToolStripItem.</summary>
        Protected Overridable Sub ApplyTo(v As ToolStripItem)
            Dim link = TryCast(v.Tag, BarItemLink)
            Dim text = _caption
            If link IsNot Nothing AndAlso link.Info IsNot Nothing AndAlso (link.Info.UserDefine And BarLinkUserDefines.Caption) <> 0 AndAlso Not String.IsNullOrEmpty(link.Info.UserCaption) Then text = link.Info.UserCaption
            v.Text = text
            v.Enabled = _enabled
            v.Visible = IsShown AndAlso (link Is Nothing OrElse link.Info Is Nothing OrElse link.Info.Visible)
            v.Image = _imageOptions.Image
            Dim tip = If(_superTip IsNot Nothing, _superTip.ToString(), _hint)
            v.ToolTipText = If(String.IsNullOrEmpty(tip), text, tip)
            If TypeOf v Is ToolStripButton OrElse TypeOf v Is ToolStripDropDownButton OrElse TypeOf v Is ToolStripSplitButton Then
                If v.Image IsNot Nothing AndAlso String.IsNullOrEmpty(text) Then
                    v.DisplayStyle = ToolStripItemDisplayStyle.Image
                ElseIf v.DisplayStyle <> ToolStripItemDisplayStyle.Text Then
                    v.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                End If
            End If
        End Sub

        ''' <summary>Re-applies the state to every shown ToolStripItem (on the UI thread).</summary>
        Protected Sub UpdateViews()
            For Each v In LiveViews()
                Dim target = v
                Dim owner As Control = v.Owner
                If owner IsNot Nothing AndAlso owner.IsHandleCreated AndAlso owner.InvokeRequired Then
                    Try
                        owner.BeginInvoke(New MethodInvoker(Sub() ApplyTo(target)))
                    Catch
                    End Try
                Else
                    Try
                        ApplyTo(target)
                    Catch
                    End Try
                End If
            Next
        End Sub

        Public Overridable Sub PerformClick(Optional link As BarItemLink = Nothing)
            If Not _enabled Then Return
            Dim args As New ItemClickEventArgs(Me, link)
            RaiseEvent ItemClick(Me, args)
        End Sub
    End Class

    ''' <summary>A button: a ToolStripButton (a drop-down button when it has a DropDownControl) or a menu item.</summary>
    Public Class BarButtonItem
        Inherits BarItem
        Private _down As Boolean

        Public Sub New()
        End Sub

        Public Property ButtonStyle As BarButtonStyle
        Public Property DropDownControl As PopupMenu
        Public Property ActAsDropDown As Boolean
        Public Property AllowDrawArrow As DefaultBoolean = DefaultBoolean.Default

        Protected Overrides Function CreateViewCore(inMenu As Boolean, inStatusBar As Boolean) As ToolStripItem
            Dim popup = DropDownControl
            If popup IsNot Nothing AndAlso ButtonStyle = BarButtonStyle.DropDown Then
                Dim dd As ToolStripDropDownItem
                If inMenu Then
                    dd = New ToolStripMenuItem()
                ElseIf ActAsDropDown Then
                    dd = New ToolStripDropDownButton()
                    CType(dd, ToolStripDropDownButton).ShowDropDownArrow = (AllowDrawArrow <> DefaultBoolean.False)
                Else
                    dd = New ToolStripSplitButton()
                    AddHandler CType(dd, ToolStripSplitButton).ButtonClick, AddressOf OnViewClick
                End If
                popup.FillItems(dd.DropDownItems)
                AddHandler dd.DropDownOpening, Sub(s, e) popup.FillItems(dd.DropDownItems)
                If inMenu Then AddHandler dd.Click, AddressOf OnViewClick
                Return dd
            End If
            Return MyBase.CreateViewCore(inMenu, inStatusBar)
        End Function

        Protected Overrides Sub ApplyTo(v As ToolStripItem)
            MyBase.ApplyTo(v)
            Dim b = TryCast(v, ToolStripButton)
            ' This stub has no Down property and never sets _down, so a button always shows
            ' unchecked. In DevExpress, a button with ButtonStyle Check shows as pushed while Down
            ' is True.
            If b IsNot Nothing Then b.Checked = _down
        End Sub
    End Class

    ''' <summary>A check item: a checkable ToolStripButton / menu item.</summary>
    Public Class BarCheckItem
        Inherits BarItem
        Private _checked As Boolean

        Public Event CheckedChanged As ItemClickEventHandler

        Public Sub New()
        End Sub

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                UpdateViews()
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me, Nothing))
            End Set
        End Property

        Protected Overrides Function CreateViewCore(inMenu As Boolean, inStatusBar As Boolean) As ToolStripItem
            Dim v As ToolStripItem
            If inMenu Then
                v = New ToolStripMenuItem()
            Else
                v = New ToolStripButton()
            End If
            AddHandler v.Click, Sub(s, e)
                                    If Not Enabled Then Return
                                    Checked = Not Checked
                                    OnViewClick(s, e)
                                End Sub
            Return v
        End Function

        Protected Overrides Sub ApplyTo(v As ToolStripItem)
            MyBase.ApplyTo(v)
            If TypeOf v Is ToolStripMenuItem Then CType(v, ToolStripMenuItem).Checked = _checked
            If TypeOf v Is ToolStripButton Then CType(v, ToolStripButton).Checked = _checked
        End Sub
    End Class

    ''' <summary>A toggle switch item: shown like a check item.</summary>
    Public Class BarToggleSwitchItem
        Inherits BarCheckItem
    End Class

    ''' <summary>A text item: a ToolStripLabel (a ToolStripStatusLabel in a status bar).</summary>
    Public Class BarStaticItem
        Inherits BarItem
        Public Property AutoSize As BarStaticItemSize = BarStaticItemSize.Content
        Public Property TextAlignment As StringAlignment = StringAlignment.Near

        Protected Overrides Function CreateViewCore(inMenu As Boolean, inStatusBar As Boolean) As ToolStripItem
            Dim v As ToolStripItem
            If inStatusBar Then
                Dim s As New ToolStripStatusLabel()
                s.Spring = (AutoSize = BarStaticItemSize.Spring)
                v = s
            Else
                v = New ToolStripLabel()
            End If
            Select Case TextAlignment
                Case StringAlignment.Center : v.TextAlign = ContentAlignment.MiddleCenter
                Case StringAlignment.Far : v.TextAlign = ContentAlignment.MiddleRight
                Case Else : v.TextAlign = ContentAlignment.MiddleLeft
            End Select
            AddHandler v.Click, AddressOf OnViewClick
            Return v
        End Function

        Protected Overrides Sub ApplyTo(v As ToolStripItem)
            MyBase.ApplyTo(v)
            v.Text = Global.DevExpress.XtraEditors.EditorHelpers.StripHtml(v.Text)
        End Sub
    End Class

    ''' <summary>A header line in a menu: a bold label.</summary>
    Public Class BarHeaderItem
        Inherits BarStaticItem
        Public Property MultiColumn As DefaultBoolean = DefaultBoolean.Default
        Public ReadOnly Property OptionsMultiColumn As New OptionsMultiColumn()

        Protected Overrides Sub ApplyTo(v As ToolStripItem)
            MyBase.ApplyTo(v)
            Try
                v.Font = New Font(If(v.Font, SystemFonts.MenuFont), FontStyle.Bold)
            Catch
            End Try
        End Sub
    End Class

    ''' <summary>An item holding an editor; a progress bar edit is a ToolStripProgressBar, others a text box.</summary>
    Public Class BarEditItem
        Inherits BarItem
        Private _value As Object
        Private _edit As RepositoryItem

        Public Property EditWidth As Integer = 100

        Public Property Edit As RepositoryItem
            Get
                Return _edit
            End Get
            Set(value As RepositoryItem)
                _edit = value
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                _value = value
                UpdateViews()
            End Set
        End Property

        ''' <summary>
        ''' Only a progress-bar repository item gets a matching view. Every other editor becomes a
        ''' plain text box, unlike DevExpress, where the item shows the editor its repository item
        ''' describes (a combo box, spin edit and so on). Edit may also be changed after views
        ''' exist, but views already shown keep their original kind.
        ''' </summary>
        Protected Overrides Function CreateViewCore(inMenu As Boolean, inStatusBar As Boolean) As ToolStripItem
            Dim pb = TryCast(_edit, RepositoryItemProgressBar)
            If pb IsNot Nothing Then
                Dim p As New ToolStripProgressBar()
                p.AutoSize = False
                p.Width = Math.Max(EditWidth, 20)
                Try
                    p.Minimum = pb.Minimum
                    p.Maximum = Math.Max(pb.Minimum, pb.Maximum)
                Catch
                End Try
                Return p
            End If
            Dim tb As New ToolStripTextBox()
            tb.AutoSize = False
            tb.Width = Math.Max(EditWidth, 20)
            ' Typing stores the text in _value directly and raises nothing. This stub has no
            ' EditValueChanged event, which DevExpress raises when the value changes.
            AddHandler tb.TextChanged, Sub(s, e)
                                           If Not Object.Equals(Convert.ToString(_value), tb.Text) Then
                                               _value = tb.Text
                                           End If
                                       End Sub
            Return tb
        End Function

        Protected Overrides Sub ApplyTo(v As ToolStripItem)
            Dim img = v.Image
            MyBase.ApplyTo(v)
            Dim p = TryCast(v, ToolStripProgressBar)
            If p IsNot Nothing Then
                Dim d As Double = 0
                If _value IsNot Nothing AndAlso Not TypeOf _value Is DBNull Then Double.TryParse(Convert.ToString(_value, Globalization.CultureInfo.InvariantCulture), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, d)
                Dim iv = CInt(Math.Round(d))
                p.Value = Math.Max(p.Minimum, Math.Min(p.Maximum, iv))
                p.ToolTipText = If(_value Is Nothing, "", iv.ToString() & "%")
                Return
            End If
            Dim tb = TryCast(v, ToolStripTextBox)
            If tb IsNot Nothing Then
                Dim s = If(_value Is Nothing, "", Convert.ToString(_value))
                If tb.Text <> s Then tb.Text = s
            End If
        End Sub
    End Class

    ''' <summary>A sub menu: a drop-down button (in a bar) or a menu item (in a menu) holding its links.</summary>
    Public Class BarSubItem
        Inherits BarItem
        Private ReadOnly _links As New LinksInfo()

        Public Event CloseUp As EventHandler

        Public Sub New()
            AddHandler _links.CollectionChanged, Sub(s, e) RebuildDropDowns()
        End Sub

        Public ReadOnly Property LinksPersistInfo As LinksInfo
            Get
                Return _links
            End Get
        End Property

        Public Sub AddItems(items As BarItem())
            For Each i In items
                _links.Add(New LinkPersistInfo(i))
            Next
        End Sub

        Private ReadOnly _dropDowns As New List(Of ToolStripDropDownItem)()

        Protected Overrides Function CreateViewCore(inMenu As Boolean, inStatusBar As Boolean) As ToolStripItem
            Dim dd As ToolStripDropDownItem
            If inMenu Then
                dd = New ToolStripMenuItem()
            Else
                dd = New ToolStripDropDownButton()
            End If
            BarManager.FillItems(dd.DropDownItems, _links, True, False)
            AddHandler dd.DropDownClosed, Sub(s, e) RaiseEvent CloseUp(Me, EventArgs.Empty)
            AddHandler dd.Click, AddressOf OnViewClick
            SyncLock _dropDowns
                _dropDowns.Add(dd)
            End SyncLock
            Return dd
        End Function

        Private Sub RebuildDropDowns()
            Dim list As List(Of ToolStripDropDownItem)
            SyncLock _dropDowns
                _dropDowns.RemoveAll(Function(d) d.IsDisposed)
                list = New List(Of ToolStripDropDownItem)(_dropDowns)
            End SyncLock
            For Each d In list
                Dim target = d
                Dim owner As Control = d.Owner
                If owner IsNot Nothing AndAlso owner.IsHandleCreated AndAlso owner.InvokeRequired Then
                    owner.BeginInvoke(New MethodInvoker(Sub() BarManager.FillItems(target.DropDownItems, _links, True, False)))
                Else
                    BarManager.FillItems(target.DropDownItems, _links, True, False)
                End If
            Next
        End Sub

        Public Overrides Sub PerformClick(Optional link As BarItemLink = Nothing)
            ' A sub item opens its menu; it raises ItemClick too, as the code may handle it.
            MyBase.PerformClick(link)
        End Sub
    End Class

    Public Class OptionsMultiColumn
        Public Property ImageHorizontalAlignment As Global.DevExpress.Utils.Drawing.ItemHorizontalAlignment
        Public Property ImageVerticalAlignment As Global.DevExpress.Utils.Drawing.ItemVerticalAlignment
        Public Property LargeImages As DefaultBoolean = DefaultBoolean.Default
        Public Property TextHorizontalAlignment As Global.DevExpress.Utils.Drawing.ItemHorizontalAlignment
    End Class

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DisableClose As Boolean
        Public Property DisableCustomization As Boolean
        Public Property DrawBorder As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property MultiLine As Boolean
        Public Property RotateWhenVertical As Boolean = True
        Public Property UseWholeRow As Boolean
    End Class

    ''' <summary>A bar: a ToolStrip at the top or a StatusStrip at the bottom of the manager's form.</summary>
    Public Class Bar
        Private ReadOnly _links As New LinksInfo()
        Friend Strip As ToolStrip
        Private _visible As Boolean = True

        Public Sub New()
            AddHandler _links.CollectionChanged, Sub(s, e) Rebuild()
        End Sub

        Public Property Manager As BarManager
        Public Property BarName As String = ""
        Public Property Text As String = ""
        ''' <summary>
        ''' DockRow and DockCol only set the order of the top strips. CanDockStyle is ignored, and
        ''' so is every option except MultiLine. A bar cannot be dragged, floated or customised here
        ''' as it can in DevExpress.
        ''' </summary>
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public ReadOnly Property OptionsBar As New BarOptions()

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Strip IsNot Nothing Then Strip.Visible = value
            End Set
        End Property

        Public ReadOnly Property LinksPersistInfo As LinksInfo
            Get
                Return _links
            End Get
        End Property

        Friend ReadOnly Property IsStatus As Boolean
            Get
                Return DockStyle = BarDockStyle.Bottom OrElse (Manager IsNot Nothing AndAlso Manager.StatusBar Is Me)
            End Get
        End Property

        Friend Sub Rebuild()
            If Strip Is Nothing Then Return
            If Strip.IsHandleCreated AndAlso Strip.InvokeRequired Then
                Strip.BeginInvoke(New MethodInvoker(AddressOf Rebuild))
                Return
            End If
            Strip.SuspendLayout()
            BarManager.FillItems(Strip.Items, _links, False, IsStatus)
            Strip.ResumeLayout()
        End Sub
    End Class

    Public Class Bars
        Inherits System.Collections.ObjectModel.Collection(Of Bar)
        Public Sub AddRange(bars As Bar())
            If bars Is Nothing Then Return
            For Each b In bars
                Add(b)
            Next
        End Sub
    End Class

    Public Class BarItems
        Inherits System.Collections.ObjectModel.Collection(Of BarItem)
        Public Sub AddRange(items As BarItem())
            If items Is Nothing Then Return
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    ''' <summary>A place-holder for a docking area; the ToolStrips do the showing, so it is empty and invisible.</summary>
    Public Class BarDockControl
        Inherits Control
        Public Sub New()
            Me.TabStop = False
            MyBase.Visible = False
        End Sub
        Public Property Manager As BarManager
        ''' <summary>
        ''' Width and height are forced to zero and the control stays hidden. In DevExpress, dock
        ''' controls fill the docking areas and host the bars. Here the strips added by BarManager
        ''' take that place.
        ''' </summary>
        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            MyBase.SetBoundsCore(x, y, 0, 0, specified)
        End Sub
        Protected Overrides Sub SetVisibleCore(value As Boolean)
            MyBase.SetVisibleCore(False)
        End Sub
    End Class

    Public Class BarDockControls
        Inherits System.Collections.ObjectModel.Collection(Of BarDockControl)
    End Class

    Public Class BarManagerProperties
        Public Property AllowLinkLighting As Boolean = True
        Public Property DefaultGlyphSize As Size
    End Class

    ''' <summary>Look settings shared by bar managers.</summary>
    Public Class BarAndDockingController
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        ''' <summary>
        ''' Of these settings, only DefaultGlyphSize has any effect, and only when it is read as the
        ''' strips are built. AllowLinkLighting is stored but ignored. BeginInit and EndInit do
        ''' nothing.
        ''' </summary>
        Public ReadOnly Property PropertiesBar As New BarManagerProperties()
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class OptionsStubGlyphs
        Public Property Font As Font
        Public Property UseFont As Boolean
    End Class

    ''' <summary>Owns the bars and items; shows the bars as strips on Form once it is set and initialised.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Private _form As Control
        Private _initializing As Integer
        Private _built As Boolean

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Bars As New Bars()
        Public ReadOnly Property Items As New BarItems()
        Public ReadOnly Property DockControls As New BarDockControls()
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection()
        Public ReadOnly Property OptionsStubGlyphs As New OptionsStubGlyphs()
        Public Property MainMenu As Bar
        Public Property StatusBar As Bar
        Public Property Controller As BarAndDockingController
        Public Property MaxItemId As Integer
        Public Property AllowCustomization As Boolean = True
        Public Property AllowMoveBarOnToolbar As Boolean = True
        Public Property AllowQuickCustomization As Boolean = True
        Public Property ShowFullMenus As Boolean
        Public Property ShowScreenTipsInMenus As Boolean

        Public Property Form As Control
            Get
                Return _form
            End Get
            Set(value As Control)
                If _form Is value Then Return
                If _form IsNot Nothing Then RemoveHandler _form.HandleCreated, AddressOf OnFormHandleCreated
                _form = value
                If _form IsNot Nothing Then
                    AddHandler _form.HandleCreated, AddressOf OnFormHandleCreated
                    If _initializing = 0 Then BuildStrips()
                End If
            End Set
        End Property

        Private Sub OnFormHandleCreated(sender As Object, e As EventArgs)
            BuildStrips()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initializing > 0 Then _initializing -= 1
            If _initializing = 0 Then BuildStrips()
        End Sub

        ''' <summary>Puts one strip per bar (that has links) on the form: ToolStrips docked top, a StatusStrip at the bottom.</summary>
        Private Sub BuildStrips()
            ' Strips are built only once per manager. Bars added to Bars after that are never
            ' shown, and neither is a new Form assigned later. DevExpress shows bars added at run
            ' time.
            If _built OrElse _form Is Nothing OrElse _initializing > 0 Then Return
            If _form.IsHandleCreated AndAlso _form.InvokeRequired Then
                _form.BeginInvoke(New MethodInvoker(AddressOf BuildStrips))
                Return
            End If
            _built = True
            For Each it In Items
                If it.Manager Is Nothing Then it.Manager = Me
            Next
            Dim tops As New List(Of Bar)()
            For Each b In Bars
                If b.Manager Is Nothing Then b.Manager = Me
                ' A bar with no links at build time gets no strip. Its Strip stays Nothing, so
                ' Rebuild returns at once, and links added later never appear. DevExpress still
                ' shows such a bar and fills it as links arrive.
                If b.LinksPersistInfo.Count = 0 Then Continue For
                If b.IsStatus Then
                    Dim ss As New StatusStrip()
                    ss.Name = "BarStrip_" & b.BarName
                    ss.Dock = DockStyle.Bottom
                    ss.SizingGrip = False
                    ss.ShowItemToolTips = True
                    ss.LayoutStyle = ToolStripLayoutStyle.HorizontalStackWithOverflow
                    b.Strip = ss
                    b.Rebuild()
                    ss.Visible = b.Visible
                    _form.Controls.Add(ss)
                Else
                    tops.Add(b)
                End If
            Next
            ' The top bars in row order; the last added strip takes the outermost edge, so add bottom-most rows first.
            tops.Sort(Function(a, c) If(a.DockRow <> c.DockRow, a.DockRow.CompareTo(c.DockRow), a.DockCol.CompareTo(c.DockCol)))
            tops.Reverse()
            For Each b In tops
                Dim ts As ToolStrip
                If b Is MainMenu Then
                    Dim ms As New MenuStrip()
                    ms.ShowItemToolTips = True
                    ts = ms
                Else
                    ts = New ToolStrip()
                End If
                ts.Name = "BarStrip_" & b.BarName
                ts.Dock = If(b.DockStyle = BarDockStyle.Left, DockStyle.Left, If(b.DockStyle = BarDockStyle.Right, DockStyle.Right, DockStyle.Top))
                ts.GripStyle = ToolStripGripStyle.Hidden
                ' A multi-line bar wraps its items onto more rows instead of hiding them.
                If b.OptionsBar.MultiLine Then ts.LayoutStyle = ToolStripLayoutStyle.Flow
                ts.ImageScalingSize = New Size(16, 16)
                If Controller IsNot Nothing AndAlso Controller.PropertiesBar.DefaultGlyphSize.Width > 0 Then ts.ImageScalingSize = Controller.PropertiesBar.DefaultGlyphSize
                b.Strip = ts
                b.Rebuild()
                ts.Visible = b.Visible
                _form.Controls.Add(ts)
            Next
        End Sub

        ''' <summary>Fills a ToolStrip item collection with the views of the links.</summary>
        Friend Shared Sub FillItems(target As ToolStripItemCollection, links As IEnumerable(Of LinkPersistInfo), inMenu As Boolean, inStatusBar As Boolean)
            Dim old As New List(Of ToolStripItem)()
            For Each o As ToolStripItem In target
                old.Add(o)
            Next
            target.Clear()
            For Each o In old
                Try
                    o.Dispose()
                Catch
                End Try
            Next
            Dim first = True
            For Each l In links.ToList()
                If l Is Nothing OrElse l.Item Is Nothing Then Continue For
                If l.BeginGroup AndAlso Not first Then target.Add(New ToolStripSeparator())
                target.Add(l.Item.CreateView(l, inMenu, inStatusBar))
                first = False
            Next
        End Sub

        ''' <summary>Attaches a popup menu to a control as its context menu.</summary>
        Public Sub SetPopupContextMenu(control As Control, menu As PopupMenu)
            If control Is Nothing Then Return
            If menu Is Nothing Then
                control.ContextMenuStrip = Nothing
                Return
            End If
            If menu.Manager Is Nothing Then menu.Manager = Me
            ' A WinForms ContextMenuStrip is assigned in place of the DevExpress popup mechanism.
            ' It replaces any context menu the control already had, and passing Nothing clears it.
            control.ContextMenuStrip = menu.GetStrip()
        End Sub
    End Class

    Public Class PopupMenuAppearance
        Public ReadOnly Property MenuCaption As New AppearanceObject()
    End Class

    ''' <summary>A popup menu: a ContextMenuStrip filled with its links.</summary>
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize
        Private ReadOnly _links As New LinksInfo()
        Private _strip As ContextMenuStrip

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Manager As BarManager
        Public Property Name As String = ""
        Public Property AutoFillEditorWidth As Boolean = True
        Public Property DrawMenuRightIndent As DefaultBoolean = DefaultBoolean.Default
        Public Property DrawMenuSideStrip As DefaultBoolean = DefaultBoolean.Default
        Public ReadOnly Property OptionsMultiColumn As New OptionsMultiColumn()
        Public ReadOnly Property MenuAppearance As New PopupMenuAppearance()

        Public ReadOnly Property LinksPersistInfo As LinksInfo
            Get
                Return _links
            End Get
        End Property

        Friend Sub FillItems(target As ToolStripItemCollection)
            BarManager.FillItems(target, _links, True, False)
        End Sub

        Friend Function GetStrip() As ContextMenuStrip
            If _strip Is Nothing Then
                _strip = New ContextMenuStrip()
                _strip.Tag = Me
                _strip.ShowItemToolTips = True
                AddHandler _strip.Opening, Sub(s, e)
                                               FillItems(_strip.Items)
                                               If _strip.Items.Count = 0 Then e.Cancel = True : Return
                                           End Sub
                FillItems(_strip.Items)
            End If
            Return _strip
        End Function

        ''' <summary>Shows the menu at a screen point.</summary>
        Public Sub ShowPopup(location As Point)
            Dim strip = GetStrip()
            strip.Show(location)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _strip IsNot Nothing Then _strip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Helpers
    ''' <summary>Fills a sub item with skin-name buttons; a click sets UserLookAndFeel.Default.SkinName.</summary>
    Public NotInheritable Class SkinHelper
        Private Sub New()
        End Sub

        Public Shared Sub InitSkinPopupMenu(item As Global.DevExpress.XtraBars.BarSubItem)
            If item Is Nothing Then Return
            Dim names = Global.DevExpress.LookAndFeel.SkinStyle.KnownNames()
            Dim buttons As New List(Of Global.DevExpress.XtraBars.BarItem)()
            For Each n In names
                Dim b As New Global.DevExpress.XtraBars.BarButtonItem()
                b.Caption = n
                b.Name = "Skin_" & n.Replace(" ", "")
                b.Manager = item.Manager
                Dim skin = n
                AddHandler b.ItemClick, Sub(s, e) Global.DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName = skin
                buttons.Add(b)
            Next
            item.AddItems(buttons.ToArray())
        End Sub
    End Class
End Namespace
