' Stand-in for the DevExpress controls: XtraEditors.Controls (editor buttons, shared enums) and
' XtraEditors.Repository (the Properties objects of the editors). Values are kept; an editor that
' owns a repository item listens to PropertiesChanged and applies what WinForms can show.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        [Default] = 0
        NoBorder = 1
        Flat = 3
        UltraFlat = 5
        Style3D = 6
    End Enum

    Public Enum ButtonPredefines
        Close = 1
        Right = 2
        Left = 3
        Up = 4
        Down = 5
        Ellipsis = 6
        Combo = 7
        SpinRight = 8
        SpinLeft = 9
        SpinUp = 10
        SpinDown = 11
        Plus = 12
        Minus = 13
        OK = 16
        Delete = 17
        Clear = 18
        Search = 19
        DropDown = 21
    End Enum

    Public Enum PictureSizeMode
        Clip = 0
        Stretch = 1
        Zoom = 2
        StretchHorizontal = 3
        StretchVertical = 4
        Squeeze = 5
    End Enum

    Public Enum CameraMenuItemVisibility
        Auto = 0
        Never = 2
    End Enum

    Public Enum TextEditStyles
        Standard = 0
        DisableTextEditor = 1
        HideTextEditor = 2
    End Enum

    ''' <summary>A button shown at the right of a ButtonEdit.</summary>
    Public Class EditorButton
        Private _kind As ButtonPredefines = ButtonPredefines.Ellipsis
        ''' <summary>
        ''' The caption has no setter in this stub, so DisplayText always falls back to the glyph
        ''' for the button's kind, unlike DevExpress, whose EditorButton exposes Caption as a
        ''' settable property that is drawn on the button.
        ''' </summary>
        Private _caption As String = ""
        Private _visible As Boolean = True
        Private _enabled As Boolean = True
        Public Event Changed As EventHandler

        Public Sub New()
        End Sub
        Public Sub New(kind As ButtonPredefines)
            _kind = kind
        End Sub

        Public Property Kind As ButtonPredefines
            Get
                Return _kind
            End Get
            Set(value As ButtonPredefines)
                _kind = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Width As Integer = -1
        Public ReadOnly Property ImageOptions As New ImageOptions()

        ''' <summary>The text drawn on the WinForms button for this kind.</summary>
        Public Function DisplayText() As String
            If Not String.IsNullOrEmpty(_caption) Then Return _caption
            Select Case _kind
                Case ButtonPredefines.Combo, ButtonPredefines.Down, ButtonPredefines.DropDown, ButtonPredefines.SpinDown : Return "v"
                Case ButtonPredefines.Up, ButtonPredefines.SpinUp : Return "^"
                Case ButtonPredefines.Clear, ButtonPredefines.Close, ButtonPredefines.Delete : Return "x"
                Case ButtonPredefines.Search : Return "?"
                Case ButtonPredefines.Plus : Return "+"
                Case ButtonPredefines.Minus : Return "-"
                Case ButtonPredefines.OK : Return "OK"
                Case ButtonPredefines.Right, ButtonPredefines.SpinRight : Return ">"
                Case ButtonPredefines.Left, ButtonPredefines.SpinLeft : Return "<"
                Case Else : Return "..."
            End Select
        End Function
    End Class

    Public Class EditorButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of EditorButton)
        Public Event CollectionChanged As EventHandler

        Public Sub AddRange(buttons As EditorButton())
            If buttons Is Nothing Then Return
            For Each b In buttons
                Add(b)
            Next
        End Sub

        Friend Sub RaiseChanged()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub OnButtonChanged(sender As Object, e As EventArgs)
            RaiseChanged()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing Then AddHandler item.Changed, AddressOf OnButtonChanged
            RaiseChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item = Me(index)
            If item IsNot Nothing Then RemoveHandler item.Changed, AddressOf OnButtonChanged
            MyBase.RemoveItem(index)
            RaiseChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            For Each eb As EditorButton In Me
                If eb IsNot Nothing Then RemoveHandler eb.Changed, AddressOf OnButtonChanged
            Next
            MyBase.ClearItems()
            RaiseChanged()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As EditorButton)
            MyBase.SetItem(index, item)
            If item IsNot Nothing Then AddHandler item.Changed, AddressOf OnButtonChanged
            RaiseChanged()
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    ''' <summary>The items of a combo box; bound to the ComboBox's own list once an editor owns it.</summary>
    Public Class ComboBoxItemCollection
        Implements IEnumerable
        ''' <summary>
        ''' Only Add, AddRange, Clear, Count and enumeration exist in this stub, unlike DevExpress,
        ''' whose ComboBoxItemCollection is a full list with an indexer, Insert and Remove.
        ''' </summary>
        Private ReadOnly _own As New ArrayList()
        Private _target As IList

        Friend Sub Bind(target As IList)
            If target Is Nothing Then Return
            target.Clear()
            For Each o In _own
                target.Add(o)
            Next
            _target = target
        End Sub

        Private ReadOnly Property List As IList
            Get
                If _target IsNot Nothing Then Return _target
                Return _own
            End Get
        End Property

        Public Function Add(item As Object) As Integer
            Return List.Add(item)
        End Function
        Public Sub AddRange(items As Object())
            If items Is Nothing Then Return
            For Each o In items
                List.Add(o)
            Next
        End Sub
        Public Sub AddRange(items As ICollection)
            If items Is Nothing Then Return
            For Each o In items
                List.Add(o)
            Next
        End Sub
        Public Sub Clear()
            List.Clear()
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class ContextButtonOptions
        Public Property ItemCursor As Cursor
        Public Property PanelCursor As Cursor
    End Class

    Public Class PictureCaption
        Public Property Text As String = ""
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Base of the Properties objects. Editors listen to PropertiesChanged.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private _readOnly As Boolean
        Private _border As Controls.BorderStyles = Controls.BorderStyles.Default
        Private _initCount As Integer
        Private ReadOnly _appearance As New AppearanceObject()

        Public Event PropertiesChanged As EventHandler

        Public Sub New()
            AddHandler _appearance.Changed, Sub(s, e) OnPropertiesChanged()
        End Sub

        Protected Sub OnPropertiesChanged()
            If _initCount > 0 Then Return
            RaiseEvent PropertiesChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Name, AutoHeight, AllowFocused and Padding, like the other auto-properties of these
        ''' repository items, are only stored in this stub and raise no PropertiesChanged, unlike
        ''' DevExpress, where changing a repository item's settings notifies the editors that use
        ''' it.
        ''' </summary>
        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True
        Public Property AllowFocused As Boolean = True
        Public Property Padding As Padding

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property BorderStyle As Controls.BorderStyles
            Get
                Return _border
            End Get
            Set(value As Controls.BorderStyles)
                _border = value
                OnPropertiesChanged()
            End Set
        End Property

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub
        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            OnPropertiesChanged()
        End Sub
    End Class

    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
    End Class

    Public Class RepositoryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of RepositoryItem)
        Public Sub AddRange(items As RepositoryItem())
            If items Is Nothing Then Return
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private _maxLength As Integer
        Private _pwd As Boolean
        Private _pwdChar As Char = ChrW(0)
        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property UseSystemPasswordChar As Boolean
            Get
                Return _pwd
            End Get
            Set(value As Boolean)
                _pwd = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property PasswordChar As Char
            Get
                Return _pwdChar
            End Get
            Set(value As Char)
                _pwdChar = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
        Public Property UseReadOnlyAppearance As Boolean = True
        Public Property ShowToolTipForTrimmedText As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Private ReadOnly _buttons As New Controls.EditorButtonCollection()
        Private _style As Controls.TextEditStyles = Controls.TextEditStyles.Standard
        Private _defaultButton As Controls.EditorButton
        Public Sub New()
            SetDefaultButton(New Controls.EditorButton())
        End Sub

        Protected Sub SetDefaultButton(b As Controls.EditorButton)
            _buttons.Clear()
            _defaultButton = b
            _buttons.Add(b)
        End Sub

        ''' <summary>The designer writes every button (the default one too) between BeginInit and EndInit,
        ''' so the automatic default button is dropped at BeginInit and put back at EndInit only if none was added.</summary>
        Public Overrides Sub BeginInit()
            If _buttons.Count = 1 AndAlso _buttons(0) Is _defaultButton Then _buttons.Clear()
            MyBase.BeginInit()
        End Sub
        Public Overrides Sub EndInit()
            If _buttons.Count = 0 AndAlso _defaultButton IsNot Nothing Then _buttons.Add(_defaultButton)
            MyBase.EndInit()
        End Sub
        Public ReadOnly Property Buttons As Controls.EditorButtonCollection
            Get
                Return _buttons
            End Get
        End Property
        Public Property TextEditStyle As Controls.TextEditStyles
            Get
                Return _style
            End Get
            Set(value As Controls.TextEditStyles)
                _style = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property Control As Object
    End Class

    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
        Public Sub New()
            SetDefaultButton(New Controls.EditorButton(Controls.ButtonPredefines.Combo))
        End Sub
        Public ReadOnly Property AppearanceDropDown As New AppearanceObject()
        Public Property AllowDropDownWhenReadOnly As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Private ReadOnly _items As New Controls.ComboBoxItemCollection()
        Public ReadOnly Property Items As Controls.ComboBoxItemCollection
            Get
                Return _items
            End Get
        End Property
        Public Property DropDownRows As Integer = 7
        Public Property AutoComplete As Boolean = True
        Public Property HighlightedItemStyle As HighlightStyle
    End Class

    ''' <summary>
    ''' Items here are plain objects added through the base combo box collection, unlike DevExpress,
    ''' where an image combo box holds ImageComboBoxItem entries with a value, a description and an
    ''' image index, and takes its images from SmallImages or LargeImages.
    ''' </summary>
    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
        Private _scroll As ScrollBars = ScrollBars.Vertical
        Public Property ScrollBars As ScrollBars
            Get
                Return _scroll
            End Get
            Set(value As ScrollBars)
                _scroll = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property WordWrap As Boolean = True
    End Class

    ''' <summary>
    ''' A spin edit in this stub keeps the Ellipsis default button set by RepositoryItemButtonEdit
    ''' and has no value range, unlike DevExpress, where it shows spin buttons and offers MinValue,
    ''' MaxValue and Increment.
    ''' </summary>
    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private _caption As String = ""
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property ContentAlignment As HorzAlignment
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Private _size As Controls.PictureSizeMode = Controls.PictureSizeMode.Clip
        Public Property SizeMode As Controls.PictureSizeMode
            Get
                Return _size
            End Get
            Set(value As Controls.PictureSizeMode)
                _size = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property ShowMenu As Boolean = True
        Public Property ShowCameraMenuItem As Controls.CameraMenuItemVisibility
        Public Property PictureAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property Caption As New Controls.PictureCaption()
        Public Property ContextButtonOptions As New Controls.ContextButtonOptions()
    End Class

    Public Class RepositoryItemImageEdit
        Inherits RepositoryItemPopupBase
        Public Property SizeMode As Controls.PictureSizeMode
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
        Private _min As Integer = 0
        Private _max As Integer = 100
        Public Property Minimum As Integer
            Get
                Return _min
            End Get
            Set(value As Integer)
                _min = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property Maximum As Integer
            Get
                Return _max
            End Get
            Set(value As Integer)
                _max = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property ShowTitle As Boolean
    End Class

    ''' <summary>One label of a track bar.</summary>
    Public Class TrackBarLabel
        Public Property Label As String = ""
        Public Property Value As Integer
        Public Sub New()
        End Sub
    End Class

    Public Class TrackBarLabelCollection
        Inherits System.Collections.ObjectModel.Collection(Of TrackBarLabel)
        Public Sub AddRange(labels As TrackBarLabel())
            If labels Is Nothing Then Return
            For Each l In labels
                Add(l)
            Next
        End Sub
    End Class

    Public Class RepositoryItemTrackBar
        Inherits RepositoryItem
        Private _min As Integer = 0
        Private _max As Integer = 10
        Public Property Minimum As Integer
            Get
                Return _min
            End Get
            Set(value As Integer)
                _min = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property Maximum As Integer
            Get
                Return _max
            End Get
            Set(value As Integer)
                _max = value
                OnPropertiesChanged()
            End Set
        End Property
        Public ReadOnly Property Labels As New TrackBarLabelCollection()
        Public Property ShowLabels As Boolean
        Public ReadOnly Property LabelAppearance As New AppearanceObject()
        Public Property TickFrequency As Integer = 1
    End Class
End Namespace

Namespace DevExpress.XtraRichEdit.Design
    Public Class RepositoryItemLineSpacing
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    End Class
End Namespace

Namespace DevExpress.XtraRichEdit.Forms.Design
    Public Class RepositoryItemBorderLineStyle
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    End Class
End Namespace

Namespace DevExpress.XtraRichEdit.Model
End Namespace
