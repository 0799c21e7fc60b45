' Stand-in for the DevExpress controls: page controls (XtraTabControl/XtraTabPage on a plain
' TabControl, and the navigation TabPane/NavigationFrame with their pages).
' A NavigationFrame shows its selected page; a TabPane also shows a row of page header buttons.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraTab

    Public Class XtraTabPage
        Inherits TabPage
    End Class

    Public Class XtraTabPageAppearance
        Public ReadOnly Property Header As New AppearanceObject()
    End Class

    ''' <summary>A TabControl with the DevExpress property names.</summary>
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        ''' <summary>
        ''' The Header appearance is only stored in this stub and is never applied to the tab
        ''' headers, unlike DevExpress, where it styles them.
        ''' </summary>
        Public ReadOnly Property AppearancePage As New XtraTabPageAppearance()
        Public Property HeaderAutoFill As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowHeaderFocus As DefaultBoolean = DefaultBoolean.Default
        ''' <summary>
        ''' HeaderAutoFill, ShowHeaderFocus and ShowTabHeader are only stored here and nothing in
        ''' this stub reads them, so the TabControl keeps showing its headers, unlike DevExpress,
        ''' where setting ShowTabHeader to False hides them.
        ''' </summary>
        Public Property ShowTabHeader As DefaultBoolean = DefaultBoolean.Default

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                If value IsNot Nothing AndAlso TabPages.Contains(value) Then SelectedTab = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Navigation

    ''' <summary>A page of a NavigationFrame or TabPane.</summary>
    Public Class NavigationPageBase
        Inherits Panel

        Private _caption As String = ""

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Dim owner = TryCast(Parent, NavigationFrame)
                If owner IsNot Nothing Then owner.RefreshHeaders()
            End Set
        End Property
    End Class

    Public Class NavigationPage
        Inherits NavigationPageBase
    End Class

    Public Class TabNavigationPage
        Inherits NavigationPageBase
    End Class

    Public Class NavigationPageCollection
        Inherits System.Collections.ObjectModel.Collection(Of NavigationPageBase)

        Private ReadOnly _owner As NavigationFrame

        Public Sub New(owner As NavigationFrame)
            _owner = owner
        End Sub

        Public Sub AddRange(pages As NavigationPageBase())
            If pages Is Nothing Then Return
            For Each p In pages
                If p IsNot Nothing AndAlso Not Contains(p) Then Add(p)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As NavigationPageBase)
            MyBase.InsertItem(index, item)
            _owner.PageAdded(item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim p = Me(index)
            MyBase.RemoveItem(index)
            _owner.PageRemoved(p)
        End Sub
    End Class

    Public Class SelectedPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(oldPage As NavigationPageBase, page As NavigationPageBase)
            Me.OldPage = oldPage
            Me.Page = page
        End Sub
        Public ReadOnly Property OldPage As NavigationPageBase
        Public ReadOnly Property Page As NavigationPageBase
    End Class

    Public Delegate Sub SelectedPageChangedEventHandler(sender As Object, e As SelectedPageChangedEventArgs)

    Public Class TransitionAnimationProperties
        Public Property FrameInterval As Integer
    End Class

    ''' <summary>Shows one of its pages at a time.</summary>
    Public Class NavigationFrame
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _pages As NavigationPageCollection
        Private _selected As NavigationPageBase
        Private _init As Integer

        Public Event SelectedPageChanged As SelectedPageChangedEventHandler
        Public Event SelectedPageIndexChanged As EventHandler

        Public Sub New()
            _pages = New NavigationPageCollection(Me)
        End Sub

        Public ReadOnly Property Pages As NavigationPageCollection
            Get
                Return _pages
            End Get
        End Property

        ''' <summary>
        ''' TransitionAnimationProperties and TransitionType are only stored, so this stub switches
        ''' pages at once, unlike the DevExpress NavigationFrame, which animates page changes
        ''' according to its transition settings.
        ''' </summary>
        Public ReadOnly Property TransitionAnimationProperties As New TransitionAnimationProperties()
        Public Property TransitionType As Object

        Public Property SelectedPage As NavigationPageBase
            Get
                Return _selected
            End Get
            Set(value As NavigationPageBase)
                Dim old = _selected
                If value IsNot Nothing AndAlso Not _pages.Contains(value) Then _pages.Add(value)
                _selected = value
                ShowSelected()
                If old IsNot value AndAlso _init = 0 Then
                    RaiseEvent SelectedPageChanged(Me, New SelectedPageChangedEventArgs(old, value))
                    RaiseEvent SelectedPageIndexChanged(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        Public Property SelectedPageIndex As Integer
            Get
                If _selected Is Nothing Then Return -1
                Return _pages.IndexOf(_selected)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < _pages.Count Then SelectedPage = _pages(value)
            End Set
        End Property

        ''' <summary>The area the pages fill.</summary>
        Protected Overridable Function PageArea() As Rectangle
            Return DisplayRectangle
        End Function

        Friend Overridable Sub RefreshHeaders()
        End Sub

        Friend Sub PageAdded(p As NavigationPageBase)
            If p Is Nothing Then Return
            If Not Controls.Contains(p) Then Controls.Add(p)
            If _selected Is Nothing Then _selected = p
            ShowSelected()
            RefreshHeaders()
        End Sub

        Friend Sub PageRemoved(p As NavigationPageBase)
            If p IsNot Nothing AndAlso Controls.Contains(p) Then Controls.Remove(p)
            If _selected Is p Then _selected = If(_pages.Count > 0, _pages(0), Nothing)
            ShowSelected()
            RefreshHeaders()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim p = TryCast(e.Control, NavigationPageBase)
            If p IsNot Nothing Then
                p.Dock = DockStyle.None
                If Not _pages.Contains(p) Then
                    _pages.Add(p)
                Else
                    ShowSelected()
                End If
            End If
        End Sub

        Protected Sub ShowSelected()
            Dim area = PageArea()
            For Each p In _pages
                If p Is _selected Then
                    p.Bounds = area
                    p.Visible = True
                    p.BringToFront()
                Else
                    p.Visible = False
                End If
            Next
            RefreshHeaders()
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If _selected IsNot Nothing Then _selected.Bounds = PageArea()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _init > 0 Then _init -= 1
            ShowSelected()
        End Sub
    End Class

    Public Class TabPaneButtonAppearances
        Inherits StateAppearances
    End Class

    ''' <summary>A NavigationFrame with a row of page header buttons above the pages.</summary>
    Public Class TabPane
        Inherits NavigationFrame

        Private ReadOnly _header As FlowLayoutPanel
        Private Const HeaderHeight As Integer = 40

        Public Sub New()
            _header = New FlowLayoutPanel()
            _header.WrapContents = False
            _header.Height = HeaderHeight
            _header.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
            Controls.Add(_header)
            AddHandler Me.SelectedPageChanged, Sub(s, e) RefreshHeaders()
        End Sub

        Public ReadOnly Property AppearanceButton As New TabPaneButtonAppearances()
        Public Property RegularSize As Size
        ''' <summary>
        ''' TabAlignment is only stored, and CenterHeader always centres the header buttons, unlike
        ''' the DevExpress TabPane, where this property sets the alignment of the tab headers.
        ''' </summary>
        Public Property TabAlignment As Object

        Protected Overrides Function PageArea() As Rectangle
            Dim r = DisplayRectangle
            Return New Rectangle(r.X, r.Y + HeaderHeight, r.Width, Math.Max(0, r.Height - HeaderHeight))
        End Function

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            If _header IsNot Nothing Then
                _header.Bounds = New Rectangle(0, 0, ClientSize.Width, HeaderHeight)
                CenterHeader()
            End If
            MyBase.OnLayout(levent)
        End Sub

        Private Sub CenterHeader()
            Dim total = 0
            For Each c As Control In _header.Controls
                total += c.Width + c.Margin.Horizontal
            Next
            Dim left = Math.Max(4, (_header.ClientSize.Width - total) \ 2)
            _header.Padding = New System.Windows.Forms.Padding(left, 4, 4, 0)
        End Sub

        ''' <summary>One header button per page; the selected page's button looks pressed.</summary>
        Friend Overrides Sub RefreshHeaders()
            If _header Is Nothing Then Return
            _header.SuspendLayout()
            _header.Controls.Clear()
            ' Only the Normal font of AppearanceButton is applied, so the hovered and pressed
            ' appearances have no effect in this stub, unlike DevExpress, which uses them for its
            ' tab buttons.
            Dim f = AppearanceButton.Normal.Font
            For Each p In Pages
                Dim page = p
                Dim b As New Button()
                b.Text = If(String.IsNullOrEmpty(page.Caption), page.Text, page.Caption)
                b.AutoSize = True
                b.Height = HeaderHeight - 8
                b.FlatStyle = FlatStyle.Flat
                b.FlatAppearance.BorderSize = If(page Is SelectedPage, 2, 0)
                If f IsNot Nothing Then b.Font = f
                If page Is SelectedPage Then b.BackColor = SystemColors.ControlLight
                AddHandler b.Click, Sub() SelectedPage = page
                _header.Controls.Add(b)
            Next
            _header.ResumeLayout()
            CenterHeader()
        End Sub
    End Class
End Namespace
