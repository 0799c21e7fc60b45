' Stand-in for the DevExpress controls: the backstage view (BackstageViewControl with its tab items,
' button items, separators and client controls, and the item event arguments).
' The control shows a left column with one button per item and, to its right, the client control
' of the selected tab item. Clicking a tab item selects it and raises ItemPressed; clicking a
' button item raises ItemClick; setting Selected or SelectedTab from code switches the page.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Ribbon

    Public Delegate Sub BackstageViewItemEventHandler(sender As Object, e As BackstageViewItemEventArgs)

    Public Class BackstageViewItemEventArgs
        Inherits EventArgs
        Public Sub New(item As BackstageViewItemBase)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BackstageViewItemBase
    End Class

    Public Class BackstageViewItemImage
        Public Property Image As Image
    End Class

    Public Class BackstageViewItemImageOptions
        Public ReadOnly Property ItemNormal As New BackstageViewItemImage()
    End Class

    ''' <summary>Base of the items in the backstage's left column.</summary>
    Public Class BackstageViewItemBase
        Inherits Component

        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visible As Boolean = True
        Friend Owner As BackstageViewControl

        Public Property Name As String = ""
        Public ReadOnly Property Appearance As New AppearanceObject()
        ''' <summary>
        ''' AppearanceDisabled and AppearanceHover are kept but never read in this stub, so disabled
        ''' and hovered items look like plain buttons. DevExpress paints items in these states with
        ''' these appearances. Only the Font of Appearance is used here.
        ''' </summary>
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject()
        Public ReadOnly Property AppearanceHover As New AppearanceObject()
        Public ReadOnly Property ImageOptions As New BackstageViewItemImageOptions()
        ''' <summary>
        ''' Both caption alignments are stored only, and this stub always left-aligns captions
        ''' beside the image. DevExpress places the caption by these values.
        ''' </summary>
        Public Property CaptionHorizontalAlignment As Object
        Public Property CaptionVerticalAlignment As Object

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        Protected Sub Changed()
            If Owner IsNot Nothing Then Owner.RefreshItems()
        End Sub
    End Class

    ''' <summary>An item that shows a client control when selected.</summary>
    Public Class BackstageViewTabItem
        Inherits BackstageViewItemBase

        Private _content As BackstageViewClientControl
        Private _selectPending As Boolean

        Public Event ItemPressed As BackstageViewItemEventHandler

        Public ReadOnly Property AppearanceSelected As New AppearanceObject()

        Public Property ContentControl As BackstageViewClientControl
            Get
                Return _content
            End Get
            Set(value As BackstageViewClientControl)
                _content = value
                If Owner IsNot Nothing Then Owner.ShowSelected()
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                If Owner Is Nothing Then Return _selectPending
                Return Owner.SelectedTab Is Me
            End Get
            Set(value As Boolean)
                If Owner Is Nothing Then
                    _selectPending = value
                ElseIf value Then
                    Owner.SelectedTab = Me
                ElseIf Owner.SelectedTab Is Me Then
                    Owner.SelectedTab = Nothing
                End If
            End Set
        End Property

        Friend ReadOnly Property SelectPending As Boolean
            Get
                Return _selectPending
            End Get
        End Property

        Friend Sub RaiseItemPressed(e As BackstageViewItemEventArgs)
            RaiseEvent ItemPressed(Me, e)
        End Sub
    End Class

    ''' <summary>An item that runs an action when clicked.</summary>
    Public Class BackstageViewButtonItem
        Inherits BackstageViewItemBase

        Public Event ItemClick As BackstageViewItemEventHandler

        ''' <summary>
        ''' AppearancePressed is never read in this stub, so a pressed button item is drawn like any
        ''' other. DevExpress uses this appearance while the item is pressed.
        ''' </summary>
        Public ReadOnly Property AppearancePressed As New AppearanceObject()

        Friend Sub RaiseItemClick(e As BackstageViewItemEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub
    End Class

    Public Class BackstageViewItemSeparator
        Inherits BackstageViewItemBase
    End Class

    Public Class BackstageViewItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of BackstageViewItemBase)

        Private ReadOnly _owner As BackstageViewControl

        Public Sub New(owner As BackstageViewControl)
            _owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BackstageViewItemBase)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing Then item.Owner = _owner
            Dim tab = TryCast(item, BackstageViewTabItem)
            If tab IsNot Nothing AndAlso tab.SelectPending Then
                _owner.SelectedTab = tab
            Else
                _owner.RefreshItems()
            End If
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _owner.RefreshItems()
        End Sub
    End Class

    ''' <summary>The page a tab item shows.</summary>
    Public Class BackstageViewClientControl
        Inherits Panel

        Private _autoSize As Boolean

        ''' <summary>Kept only: the backstage sizes its client controls itself.</summary>
        Public Overrides Property AutoSize As Boolean
            Get
                Return _autoSize
            End Get
            Set(value As Boolean)
                _autoSize = value
            End Set
        End Property
    End Class

    ''' <summary>A left column of item buttons and the selected tab item's client control.</summary>
    Public Class BackstageViewControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _items As BackstageViewItemCollection
        Private ReadOnly _nav As FlowLayoutPanel
        Private _selected As BackstageViewTabItem

        Public Sub New()
            _items = New BackstageViewItemCollection(Me)
            _nav = New FlowLayoutPanel()
            _nav.FlowDirection = FlowDirection.TopDown
            _nav.WrapContents = False
            _nav.AutoScroll = True
            _nav.Padding = New System.Windows.Forms.Padding(0, 8, 0, 0)
            _nav.BackColor = SystemColors.ControlLight
            Controls.Add(_nav)
            Size = New Size(400, 300)
        End Sub

        Public ReadOnly Property Items As BackstageViewItemCollection
            Get
                Return _items
            End Get
        End Property

        Public ReadOnly Property Appearance As New AppearanceObject()
        ''' <summary>
        ''' VisibleInDesignTime is stored only and has no effect here. In DevExpress it decides
        ''' whether the backstage is shown in the designer.
        ''' </summary>
        Public Property VisibleInDesignTime As Boolean

        Public Property SelectedTab As BackstageViewTabItem
            Get
                Return _selected
            End Get
            Set(value As BackstageViewTabItem)
                If value Is _selected Then
                    ShowSelected()
                    Return
                End If
                _selected = value
                ShowSelected()
            End Set
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                If _selected Is Nothing Then Return -1
                Return TabItems().IndexOf(_selected)
            End Get
            Set(value As Integer)
                Dim tabs = TabItems()
                If value >= 0 AndAlso value < tabs.Count Then SelectedTab = tabs(value)
            End Set
        End Property

        Private Function TabItems() As List(Of BackstageViewTabItem)
            Return _items.OfType(Of BackstageViewTabItem)().ToList()
        End Function

        ''' <summary>The width of the left column: where the client controls start.</summary>
        Private Function NavWidth() As Integer
            Dim w = 0
            For Each t In TabItems()
                If t.ContentControl IsNot Nothing AndAlso t.ContentControl.Left > 0 Then
                    w = If(w = 0, t.ContentControl.Left, Math.Min(w, t.ContentControl.Left))
                End If
            Next
            If w <= 0 Then w = 140
            Return Math.Min(w, Math.Max(60, ClientSize.Width \ 2))
        End Function

        Private _navWidth As Integer = -1

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If _navWidth < 0 Then _navWidth = NavWidth()
            _nav.Bounds = New Rectangle(0, 0, _navWidth, ClientSize.Height)
            For Each c As Control In _nav.Controls
                c.Width = Math.Max(10, _navWidth - SystemInformation.VerticalScrollBarWidth \ 2)
            Next
            If _selected IsNot Nothing AndAlso _selected.ContentControl IsNot Nothing Then
                _selected.ContentControl.Bounds = ContentArea()
            End If
        End Sub

        Private Function ContentArea() As Rectangle
            Dim w = If(_navWidth < 0, NavWidth(), _navWidth)
            Return New Rectangle(w, 0, Math.Max(0, ClientSize.Width - w), ClientSize.Height)
        End Function

        ''' <summary>Shows the selected tab item's client control and hides the others.</summary>
        Friend Sub ShowSelected()
            Dim content = If(_selected Is Nothing, Nothing, _selected.ContentControl)
            For Each c As Control In Controls
                If TypeOf c Is BackstageViewClientControl Then
                    If c Is content Then
                        c.Bounds = ContentArea()
                        c.Visible = True
                        c.BringToFront()
                    Else
                        c.Visible = False
                    End If
                End If
            Next
            RefreshItems()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is BackstageViewClientControl Then
                Dim content = If(_selected Is Nothing, Nothing, _selected.ContentControl)
                e.Control.Visible = e.Control Is content
                _navWidth = -1
            End If
        End Sub

        ''' <summary>Builds the buttons of the left column.</summary>
        Friend Sub RefreshItems()
            If _nav Is Nothing Then Return
            Try
                If IsHandleCreated AndAlso InvokeRequired Then
                    BeginInvoke(New MethodInvoker(AddressOf RefreshItems))
                    Return
                End If
            Catch
                Return
            End Try
            _nav.SuspendLayout()
            For Each c As Control In _nav.Controls.Cast(Of Control)().ToList()
                c.Dispose()
            Next
            _nav.Controls.Clear()
            Dim w = Math.Max(10, If(_navWidth < 0, NavWidth(), _navWidth) - SystemInformation.VerticalScrollBarWidth \ 2)
            For Each it In _items
                If Not it.Visible Then Continue For
                If TypeOf it Is BackstageViewItemSeparator Then
                    Dim sep As New Panel()
                    sep.Height = 1
                    sep.Width = w
                    sep.BackColor = SystemColors.ControlDark
                    sep.Margin = New System.Windows.Forms.Padding(8, 6, 8, 6)
                    _nav.Controls.Add(sep)
                    Continue For
                End If
                Dim item = it
                Dim b As New Button()
                b.Text = item.Caption
                b.Width = w
                b.Height = 36
                b.Margin = New System.Windows.Forms.Padding(0)
                b.FlatStyle = FlatStyle.Flat
                b.FlatAppearance.BorderSize = 0
                b.TextAlign = ContentAlignment.MiddleLeft
                b.Image = item.ImageOptions.ItemNormal.Image
                b.ImageAlign = ContentAlignment.MiddleLeft
                b.TextImageRelation = TextImageRelation.ImageBeforeText
                b.Padding = New System.Windows.Forms.Padding(8, 0, 4, 0)
                b.Enabled = item.Enabled
                b.Cursor = Cursors.Hand
                If item.Appearance.Font IsNot Nothing Then b.Font = item.Appearance.Font
                If item Is _selected Then
                    b.BackColor = SystemColors.Highlight
                    b.ForeColor = SystemColors.HighlightText
                    Dim tab = DirectCast(item, BackstageViewTabItem)
                    If tab.AppearanceSelected.Font IsNot Nothing Then b.Font = tab.AppearanceSelected.Font
                End If
                AddHandler b.Click, Sub() OnItemButtonClick(item)
                _nav.Controls.Add(b)
            Next
            _nav.ResumeLayout()
        End Sub

        Private Sub OnItemButtonClick(item As BackstageViewItemBase)
            Dim args As New BackstageViewItemEventArgs(item)
            Dim tab = TryCast(item, BackstageViewTabItem)
            If tab IsNot Nothing Then
                SelectedTab = tab
                tab.RaiseItemPressed(args)
                Return
            End If
            Dim button = TryCast(item, BackstageViewButtonItem)
            If button IsNot Nothing Then
                button.RaiseItemClick(args)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _navWidth = -1
            ShowSelected()
            PerformLayout()
        End Sub
    End Class
End Namespace
