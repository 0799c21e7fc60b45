' Stand-in for the DevExpress controls: DevExpress.Utils (appearance objects, tool tips, shared enums).
' Only what the program uses; the values are kept and the plain WinForms parts are applied.
Imports System.ComponentModel

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum

    Public Enum HorzAlignment
        [Default] = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum

    Public Enum VertAlignment
        Top = 1
        Center = 2
        Bottom = 3
    End Enum

    Public Enum WordWrap
        Wrap = 1
        NoWrap = 2
    End Enum

    Public Enum Trimming
        None = 1
        EllipsisCharacter = 4
        EllipsisWord = 5
        EllipsisPath = 6
    End Enum

    Public Enum Locations
        Left = 3
        Right = 4
    End Enum

    Public Enum AnchorAlignment
        Far = 3
    End Enum

    Public Enum FormatType
        Custom = 3
    End Enum

    Public Enum ImageContentAnimationType
        None = 0
        SegmentedFade = 4
    End Enum

    ''' <summary>Text layout settings of an appearance.</summary>
    Public Class TextOptions
        Friend Owner As AppearanceObject
        Private _h As HorzAlignment
        Private _v As VertAlignment
        Private _w As WordWrap
        Private _t As Trimming
        Public Property HAlignment As HorzAlignment
            Get
                Return _h
            End Get
            Set(value As HorzAlignment)
                _h = value
                If Owner IsNot Nothing Then Owner.RaiseChanged()
            End Set
        End Property
        Public Property VAlignment As VertAlignment
            Get
                Return _v
            End Get
            Set(value As VertAlignment)
                _v = value
                If Owner IsNot Nothing Then Owner.RaiseChanged()
            End Set
        End Property
        Public Property WordWrap As WordWrap
            Get
                Return _w
            End Get
            Set(value As WordWrap)
                _w = value
                If Owner IsNot Nothing Then Owner.RaiseChanged()
            End Set
        End Property
        Public Property Trimming As Trimming
            Get
                Return _t
            End Get
            Set(value As Trimming)
                ' Setting Trimming raises no Changed on the owning appearance in this stub, unlike
                ' the other text options here and unlike DevExpress, where a change to an
                ' appearance's text options is reported as a change of that appearance.
                _t = value
            End Set
        End Property

        ''' <summary>The horizontal alignment as a WinForms ContentAlignment (with the vertical one).</summary>
        Public Function ToContentAlignment() As ContentAlignment
            Dim col As Integer = 0
            If _h = HorzAlignment.Center Then col = 1
            If _h = HorzAlignment.Far Then col = 2
            Dim row As Integer = 1
            If _v = VertAlignment.Top Then row = 0
            If _v = VertAlignment.Bottom Then row = 2
            Dim all As ContentAlignment(,) = {
                {ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight},
                {ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight},
                {ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight}}
            Return all(row, col)
        End Function
    End Class

    ''' <summary>Which appearance settings are in use.</summary>
    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    ''' <summary>Font, colours and text options; owners listen to Changed and apply what WinForms can show.</summary>
    Public Class AppearanceObject
        Private _font As Font
        Private _fore As Color = Color.Empty
        Private _back As Color = Color.Empty
        Private ReadOnly _text As New TextOptions()
        Private ReadOnly _options As New AppearanceOptions()

        Public Event Changed As EventHandler

        Public Sub New()
            _text.Owner = Me
        End Sub

        Friend Sub RaiseChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Setting Font, ForeColor or BackColor in this stub leaves the matching flag in Options
        ''' false, unlike DevExpress, where setting one of them also turns on UseFont, UseForeColor
        ''' or UseBackColor so the value takes effect.
        ''' </summary>
        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value
                RaiseChanged()
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(value As Color)
                _fore = value
                RaiseChanged()
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                _back = value
                RaiseChanged()
            End Set
        End Property

        Public ReadOnly Property TextOptions As TextOptions
            Get
                Return _text
            End Get
        End Property
        Public ReadOnly Property Options As AppearanceOptions
            Get
                Return _options
            End Get
        End Property

        ''' <summary>Applies the font and colours to a WinForms control.</summary>
        Public Sub ApplyTo(c As Control)
            If c Is Nothing Then Return
            If _font IsNot Nothing Then c.Font = _font
            If Not _fore.IsEmpty Then c.ForeColor = _fore
            If Not _back.IsEmpty Then
                Try
                    c.BackColor = _back
                Catch
                End Try
            End If
        End Sub
    End Class

    ''' <summary>Appearances of an item in its states.</summary>
    Public Class StateAppearances
        Public ReadOnly Property Normal As New AppearanceObject()
        Public ReadOnly Property Hovered As New AppearanceObject()
        Public ReadOnly Property Pressed As New AppearanceObject()
        Public ReadOnly Property Disabled As New AppearanceObject()
    End Class

    ''' <summary>Image settings shared by buttons, labels and bar items.</summary>
    Public Class ImageOptions
        Private _image As Image
        Public Event Changed As EventHandler
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property LargeImage As Image
        Public Property ImageIndex As Integer = -1
        Public Property Alignment As Object
        Public Property ImageToTextAlignment As Object
        Public Property Location As Object
        Public Property AllowGlyphSkinning As DefaultBoolean = DefaultBoolean.Default
    End Class

    ''' <summary>One line of a SuperToolTip.</summary>
    Public Class BaseToolTipItem
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public Property Text As String = ""
    End Class

    Public Class ToolTipItem
        Inherits BaseToolTipItem
    End Class

    Public Class ToolTipTitleItem
        Inherits BaseToolTipItem
    End Class

    Public Class ToolTipItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseToolTipItem)
    End Class

    ''' <summary>A tool tip made of items; its text is the items' text joined by lines.</summary>
    Public Class SuperToolTip
        Public ReadOnly Property Items As New ToolTipItemCollection()

        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Items.Select(Function(i) i.Text).Where(Function(s) Not String.IsNullOrEmpty(s)))
        End Function
    End Class

    ''' <summary>
    ''' Only two settings are stored in this stub and no tool tip is ever shown, unlike DevExpress,
    ''' where the controller shows the tool tips and super tool tips of the controls bound to it.
    ''' </summary>
    Public Class ToolTipController
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property AutoPopDelay As Integer = 5000
        Public Property CloseOnClick As DefaultBoolean = DefaultBoolean.Default
    End Class

    ''' <summary>A link clicked in an HTML-formatted label.</summary>
    Public Class HyperlinkClickEventArgs
        Inherits EventArgs
        Public Property Link As String = ""
        Public Property Text As String = ""
        Public Property MouseArgs As MouseEventArgs
        Public Sub New()
        End Sub
        Public Sub New(link As String, text As String)
            Me.Link = link
            Me.Text = text
        End Sub
    End Class

    Public Delegate Sub HyperlinkClickEventHandler(sender As Object, e As HyperlinkClickEventArgs)

End Namespace

Namespace DevExpress.Utils.Drawing
    Public Enum ItemHorizontalAlignment
        Center = 2
    End Enum

    Public Enum ItemVerticalAlignment
        Center = 2
    End Enum

    Public Enum ImageLayoutMode
        ZoomInside = 2
    End Enum

    ''' <summary>Named by an Imports line only.</summary>
    Public Class ObjectAnimator
    End Class
End Namespace

Namespace DevExpress.Utils.Animation
    Public Enum Transitions
        Slide = 1
    End Enum
End Namespace

Namespace DevExpress.Utils.Behaviors
    Public Class BehaviorManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils.Svg
End Namespace

Namespace DevExpress.Utils.Menu
End Namespace

Namespace DevExpress.Utils.Win
End Namespace

Namespace DevExpress.Utils.Extensions
End Namespace

Namespace DevExpress.Data
    Public Enum ColumnSortOrder
        Ascending = 1
        Descending = 2
    End Enum
End Namespace

Namespace DevExpress.Data.Browsing.Design
    ''' <summary>Named by an Imports line only.</summary>
    Public Class DataTableChooser
    End Class
End Namespace

Namespace DevExpress.Data.Filtering
End Namespace

Namespace DevExpress.Data.Filtering.Helpers
End Namespace

Namespace DevExpress.Data.Mask
End Namespace
