' Stand-in for the DevExpress controls: look and feel, skins and palettes. Skin and palette names
' the code sets are remembered and read back; nothing is painted differently.

Namespace DevExpress.LookAndFeel

    ''' <summary>A skin name; converts to and from String.</summary>
    Public NotInheritable Class SkinStyle
        Private ReadOnly _name As String

        Private Sub New(name As String)
            _name = name
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return _name
            End Get
        End Property

        Public Shared ReadOnly DevExpress As New SkinStyle("DevExpress Style")
        Public Shared ReadOnly DevExpressDark As New SkinStyle("DevExpress Dark Style")
        Public Shared ReadOnly Office2013 As New SkinStyle("Office 2013")
        Public Shared ReadOnly Office2016Colorful As New SkinStyle("Office 2016 Colorful")
        Public Shared ReadOnly VisualStudio2013Blue As New SkinStyle("Visual Studio 2013 Blue")
        Public Shared ReadOnly VisualStudio2013Dark As New SkinStyle("Visual Studio 2013 Dark")
        Public Shared ReadOnly Bezier As New SkinStyle("The Bezier")

        ''' <summary>The skin names offered in skin menus.</summary>
        Public Shared Function KnownNames() As String()
            Return {DevExpress.Name, DevExpressDark.Name, Office2013.Name, Office2016Colorful.Name, VisualStudio2013Blue.Name, VisualStudio2013Dark.Name, Bezier.Name, "NightForest"}
        End Function

        Public Shared Widening Operator CType(s As SkinStyle) As String
            If s Is Nothing Then Return Nothing
            Return s._name
        End Operator

        Public Overrides Function ToString() As String
            Return _name
        End Function
    End Class

    ''' <summary>Look and feel settings: a remembered skin name and palette name.</summary>
    Public Class UserLookAndFeel
        Implements IDisposable

        Private Shared ReadOnly _default As New UserLookAndFeel() With {.SkinName = "DevExpress Style"}
        Private _skinName As String = ""
        Private _palette As String = ""

        Public Shared ReadOnly Property [Default] As UserLookAndFeel
            Get
                Return _default
            End Get
        End Property

        Public Property SkinName As String
            Get
                Return _skinName
            End Get
            Set(value As String)
                _skinName = If(value, "")
            End Set
        End Property

        Public Property ActiveSvgPaletteName As String
            Get
                Return _palette
            End Get
            Set(value As String)
                _palette = If(value, "")
            End Set
        End Property

        Public Property UseDefaultLookAndFeel As Boolean = True

        Public Sub SetSkinStyle(skin As SkinStyle)
            SkinName = If(skin Is Nothing, "", skin.Name)
        End Sub
        Public Sub SetSkinStyle(skin As SkinStyle, palette As String)
            _palette = If(palette, "")
            SetSkinStyle(skin)
        End Sub
        Public Sub SetSkinStyle(skinName As String)
            Me.SkinName = skinName
        End Sub
        Public Sub SetSkinStyle(skinName As String, palette As String)
            _palette = If(palette, "")
            Me.SkinName = skinName
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace

Namespace DevExpress.Skins
    Public NotInheritable Class SkinManager
        Private Sub New()
        End Sub
        ''' <summary>
        ''' Does nothing in this stub, unlike DevExpress, where it lets the active skin paint the
        ''' title bar and borders of skinned forms.
        ''' </summary>
        Public Shared Sub EnableFormSkins()
        End Sub
    End Class
End Namespace

Namespace DevExpress.UserSkins
    Public NotInheritable Class BonusSkins
        Private Sub New()
        End Sub
        ''' <summary>
        ''' Registers nothing in this stub, unlike DevExpress, where it registers the skins of the
        ''' bonus skins library so their names can be set.
        ''' </summary>
        Public Shared Sub Register()
        End Sub
    End Class
End Namespace

Namespace DevExpress.Customization
    ''' <summary>A tiny dialog listing a few palette names; OK sets ActiveSvgPaletteName.</summary>
    Public Class SvgSkinPaletteSelector
        Inherits Form

        Private ReadOnly _list As New ListBox()

        Public Sub New(owner As IWin32Window)
            Me.Text = "Palette"
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.StartPosition = FormStartPosition.CenterParent
            Me.MinimizeBox = False
            Me.MaximizeBox = False
            Me.ShowInTaskbar = False
            Me.ClientSize = New Size(220, 200)
            _list.Dock = DockStyle.Fill
            ' The list is these five fixed names whatever skin is set, unlike DevExpress, where
            ' the selector offers the palettes of the active vector skin.
            _list.Items.AddRange(New Object() {"Default", "Office Colorful", "Dark", "Light", "Blue"})
            Dim cur = Global.DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName
            Dim idx = _list.Items.IndexOf(cur)
            _list.SelectedIndex = If(idx >= 0, idx, 0)
            Dim ok As New Button() With {.Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
            Me.Controls.Add(_list)
            Me.Controls.Add(ok)
            Me.AcceptButton = ok
            AddHandler _list.DoubleClick, Sub(s, e)
                                              Me.DialogResult = DialogResult.OK
                                              Me.Close()
                                          End Sub
        End Sub

        Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
            If Me.DialogResult = DialogResult.OK AndAlso _list.SelectedItem IsNot Nothing Then
                Global.DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = _list.SelectedItem.ToString()
            End If
            MyBase.OnFormClosed(e)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraDialogs
End Namespace
