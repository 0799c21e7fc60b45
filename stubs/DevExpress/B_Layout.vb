' Stand-in for the DevExpress controls: the layout control (LayoutControl, its groups, items,
' empty space items and separators) and the table layout definitions used by tile templates.
' LayoutControl is a panel that stretches its child controls from their designer bounds to its
' size (an item with a maximum size keeps that side) and draws the caption of each group that shows
' its borders; the layout items keep their settings.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraLayout.Utils

    ''' <summary>Item padding or spacing (left, right, top, bottom).</summary>
    Public Structure Padding
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left : Me.Right = right : Me.Top = top : Me.Bottom = bottom
        End Sub
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Structure

    Public Enum LayoutType
        Horizontal
    End Enum
End Namespace

Namespace DevExpress.XtraLayout

    Public Enum SizeConstraintsType
        SupportHorzAlignment
        Custom
    End Enum

    Public Class LayoutOptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
    End Class

    ''' <summary>A panel that lays its child controls out over its whole size.</summary>
    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize

        Private _root As LayoutControlGroup
        ' The size and the child controls' bounds the designer gave, scaled with the control.
        Private _designSize As Size
        Private ReadOnly _designBounds As New Dictionary(Of Control, Rectangle)
        ' The bounds last given to each control: a control that then sizes itself (a label's
        ' height) keeps its size until the layout gives it other bounds.
        Private ReadOnly _placed As New Dictionary(Of Control, Rectangle)

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property Root As LayoutControlGroup
            Get
                Return _root
            End Get
            Set(value As LayoutControlGroup)
                _root = value
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property OptionsCustomizationForm As New LayoutOptionsCustomizationForm()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _designSize = ClientSize
            _designBounds.Clear()
            For Each c As Control In Controls
                If GetItemByControl(c) IsNot Nothing Then _designBounds(c) = c.Bounds
            Next
            Invalidate()
        End Sub

        Protected Overrides Sub ScaleControl(factor As SizeF, specified As BoundsSpecified)
            MyBase.ScaleControl(factor, specified)
            _designSize = New Size(CInt(_designSize.Width * factor.Width), CInt(_designSize.Height * factor.Height))
            For Each c In _designBounds.Keys.ToList()
                Dim r = _designBounds(c)
                _designBounds(c) = Rectangle.FromLTRB(CInt(r.Left * factor.Width), CInt(r.Top * factor.Height), CInt(r.Right * factor.Width), CInt(r.Bottom * factor.Height))
            Next
        End Sub

        ''' <summary>Moves and sizes the item controls from their designer bounds to the control's size.</summary>
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If _designBounds.Count = 0 Then Return
            Dim x = EdgeMap(True), y = EdgeMap(False)
            For Each kv In _designBounds
                If kv.Key.Parent IsNot Me Then Continue For
                Dim r = kv.Value
                Dim b = Rectangle.FromLTRB(x(r.Left), y(r.Top), x(r.Right), y(r.Bottom))
                Dim anterior As Rectangle
                If _placed.TryGetValue(kv.Key, anterior) AndAlso anterior = b Then Continue For
                _placed(kv.Key) = b
                kv.Key.Bounds = b
            Next
        End Sub

        ''' <summary>
        ''' Maps a designer coordinate on one axis to the present size. The controls' edges cut the
        ''' designer length into pieces; the difference in length is shared among the pieces that a
        ''' control covers and no control of fixed length (its item's maximum size) does.
        ''' </summary>
        Private Function EdgeMap(horizontal As Boolean) As Func(Of Integer, Integer)
            Dim inicio As Func(Of Rectangle, Integer) = Function(r) If(horizontal, r.Left, r.Top)
            Dim fin As Func(Of Rectangle, Integer) = Function(r) If(horizontal, r.Right, r.Bottom)
            Dim total = If(horizontal, _designSize.Width, _designSize.Height)
            Dim edges As New SortedSet(Of Integer) From {0, total}
            For Each r In _designBounds.Values
                edges.Add(inicio(r))
                edges.Add(fin(r))
            Next
            Dim e = edges.ToList()
            Dim flexible As New List(Of Point)
            For i As Integer = 0 To e.Count - 2
                Dim a = e(i), b = e(i + 1)
                Dim covering = _designBounds.Where(Function(kv) inicio(kv.Value) <= a AndAlso fin(kv.Value) >= b).ToList()
                If covering.Count > 0 AndAlso Not covering.Any(Function(kv)
                                                                   Dim max = GetItemByControl(kv.Key).MaxSize
                                                                   Return If(horizontal, max.Width, max.Height) > 0
                                                               End Function) Then flexible.Add(New Point(a, b))
            Next
            Dim flexTotal = flexible.Sum(Function(p) p.Y - p.X)
            Dim extra = Math.Max(If(horizontal, ClientSize.Width, ClientSize.Height) - total, -flexTotal)
            Return Function(v)
                       If flexTotal = 0 Then Return v
                       Dim before = flexible.Sum(Function(p) Math.Max(0, Math.Min(v, p.Y) - p.X))
                       Return v + CInt(extra * before / flexTotal)
                   End Function
        End Function

        Public Function GetItemByControl(c As Control) As LayoutControlItem
            If _root Is Nothing Then Return Nothing
            Return _root.FindItem(c)
        End Function

        ''' <summary>Draws the caption and frame of each group that shows its borders.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _root Is Nothing Then Return
            Try
                PaintGroup(e.Graphics, _root)
            Catch
            End Try
        End Sub

        Private Sub PaintGroup(g As Graphics, grp As LayoutControlGroup)
            For Each it In grp.Items
                Dim sub1 = TryCast(it, LayoutControlGroup)
                If sub1 IsNot Nothing Then PaintGroup(g, sub1)
            Next
            If grp Is _root OrElse Not grp.GroupBordersVisible OrElse Not grp.TextVisible Then Return
            Dim r = grp.ControlBounds()
            If r.IsEmpty Then Return
            Dim f = If(grp.AppearanceGroup.Font, Font)
            Dim capH = TextRenderer.MeasureText("Ag", f).Height + 4
            Dim frame = Rectangle.FromLTRB(r.Left - 6, r.Top - capH - 4, r.Right + 6, r.Bottom + 6)
            Using p As New Pen(SystemColors.ControlDark)
                g.DrawRectangle(p, frame)
            End Using
            Dim cap As New Rectangle(frame.Left + 1, frame.Top + 1, frame.Width - 1, capH)
            Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis
            If grp.AppearanceGroup.Options.UseTextOptions AndAlso grp.AppearanceGroup.TextOptions.HAlignment = HorzAlignment.Center Then
                flags = flags Or TextFormatFlags.HorizontalCenter
            End If
            TextRenderer.DrawText(g, grp.Text, f, cap, ForeColor, flags)
        End Sub
    End Class

    ''' <summary>Base of layout items: keeps the designer settings.</summary>
    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property TextVisible As Boolean = True
        Public Property TextSize As Size
        Public Property Location As Point
        Public Property Size As Size
        Public Property Padding As Utils.Padding
        Public Property Spacing As Utils.Padding
        Public Property AllowHotTrack As Boolean = True
        Public Property Tag As Object
        Public Property ShowInCustomizationForm As Boolean = True
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LayoutItemOptionsPrint
        Public ReadOnly Property AppearanceItemText As New AppearanceObject()
    End Class

    ''' <summary>A layout item that holds one control.</summary>
    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Public Property Control As Control
        Public Property ContentHorzAlignment As HorzAlignment
        Public Property ContentVertAlignment As VertAlignment
        Public Property MaxSize As Size
        Public Property MinSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public ReadOnly Property OptionsPrint As New LayoutItemOptionsPrint()
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class

    Public Class SimpleSeparator
        Inherits BaseLayoutItem
    End Class

    Public Class LayoutGroupItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseLayoutItem)

        Public Sub AddRange(items As BaseLayoutItem())
            If items Is Nothing Then Return
            For Each i In items
                If i IsNot Nothing Then Add(i)
            Next
        End Sub
    End Class

    ''' <summary>A group of layout items.</summary>
    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Public ReadOnly Property Items As New LayoutGroupItemCollection()

        Public ReadOnly Property AppearanceGroup As New AppearanceObject()
        Public Property DefaultLayoutType As Utils.LayoutType
        Public Property EnableIndentsWithoutBorders As DefaultBoolean = DefaultBoolean.Default
        Public Property ExpandButtonVisible As Boolean
        Public Property GroupBordersVisible As Boolean = True
        Public Property ShowTabPageCloseButton As Boolean

        Friend Function FindItem(c As Control) As LayoutControlItem
            For Each it In Items
                Dim li = TryCast(it, LayoutControlItem)
                If li IsNot Nothing AndAlso li.Control Is c Then Return li
                Dim g = TryCast(it, LayoutControlGroup)
                If g IsNot Nothing Then
                    Dim found = g.FindItem(c)
                    If found IsNot Nothing Then Return found
                End If
            Next
            Return Nothing
        End Function

        ''' <summary>The union of the bounds of the visible controls in the group.</summary>
        Friend Function ControlBounds() As Rectangle
            Dim r = Rectangle.Empty
            For Each it In Items
                Dim b = Rectangle.Empty
                Dim li = TryCast(it, LayoutControlItem)
                If li IsNot Nothing AndAlso li.Control IsNot Nothing AndAlso li.Control.Visible Then b = li.Control.Bounds
                Dim g = TryCast(it, LayoutControlGroup)
                If g IsNot Nothing Then b = g.ControlBounds()
                If Not b.IsEmpty Then r = If(r.IsEmpty, b, Rectangle.Union(r, b))
            Next
            Return r
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraEditors.TableLayout

    ''' <summary>The length of a table row or column.</summary>
    Public Class TableDefinitionLength
        Public Property Value As Double
    End Class

    Public Class TableColumnDefinition
        Public ReadOnly Property Length As New TableDefinitionLength()
    End Class

    Public Class TableRowDefinition
        Public ReadOnly Property Length As New TableDefinitionLength()
    End Class

    Public Class TableSpan
        Public Property ColumnIndex As Integer
        Public Property ColumnSpan As Integer = 1
        Public Property RowIndex As Integer
        Public Property RowSpan As Integer = 1
    End Class

    Public Class TableColumnDefinitionCollection
        Inherits List(Of TableColumnDefinition)
    End Class

    Public Class TableRowDefinitionCollection
        Inherits List(Of TableRowDefinition)
    End Class

    Public Class TableSpanCollection
        Inherits List(Of TableSpan)
    End Class
End Namespace
