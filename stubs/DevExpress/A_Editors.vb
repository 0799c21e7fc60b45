' Stand-in for the DevExpress controls: the XtraEditors controls as plain WinForms controls
' (XtraForm, SimpleButton, LabelControl, TextEdit, ButtonEdit, MemoEdit, CheckEdit, ComboBoxEdit,
' PictureEdit, ProgressBarControl, TrackBarControl, GroupControl, PanelControl,
' XtraScrollableControl, SeparatorControl, XtraMessageBox, XtraFolderBrowserDialog).
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Enum LabelAutoSizeMode
        [Default] = 0
        None = 1
        Horizontal = 2
        Vertical = 3
    End Enum

    Public Enum FormBorderEffect
        Shadow = 2
        Glow = 3
    End Enum

    Public Enum Alignment
        Near = 1
        Center = 2
        Far = 3
    End Enum

    Public Enum ImageAlignToText
        LeftCenter = 2
        RightTop = 4
        RightCenter = 5
        RightBottom = 6
    End Enum

    Public Enum ImageLocation
        MiddleCenter = 5
    End Enum

    Public Enum HighlightStyle
        Skinned = 2
    End Enum

    Public Enum TileItemContentAlignment
        TopLeft = 1
        MiddleLeft = 4
        MiddleCenter = 5
        MiddleRight = 6
        BottomLeft = 7
    End Enum

    Public Enum TileItemImageScaleMode
        NoScale = 1
        ZoomInside = 5
        ZoomOutside = 6
        Squeeze = 7
    End Enum

    Public Enum TileItemBorderVisibility
        Always = 1
    End Enum

    Public Enum TileControlScrollMode
        ScrollBar = 3
    End Enum

    Public Enum TileControlImageToTextAlignment
        Left = 2
        Top = 3
    End Enum

    ''' <summary>Icon settings of an XtraForm; Icon and Image become the Form's icon.</summary>
    Public Class FormIconOptions
        Private ReadOnly _form As Form
        Private _icon As Icon
        Private _image As Image
        Friend Sub New(form As Form)
            _form = form
        End Sub
        Public Property Icon As Icon
            Get
                Return _icon
            End Get
            Set(value As Icon)
                _icon = value
                If value IsNot Nothing Then
                    Try
                        _form.Icon = value
                    Catch
                    End Try
                End If
            End Set
        End Property
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                If value IsNot Nothing AndAlso _icon Is Nothing Then
                    Try
                        Using bmp As New Bitmap(value, New Size(32, 32))
                            _form.Icon = Icon.FromHandle(bmp.GetHicon())
                        End Using
                    Catch
                    End Try
                End If
            End Set
        End Property
        Public Property LargeImage As Image
        Public Property ShowIcon As Boolean
            Get
                Return _form.ShowIcon
            End Get
            Set(value As Boolean)
                _form.ShowIcon = value
            End Set
        End Property
    End Class

    ''' <summary>A WinForms Form with the DevExpress form settings accepted.</summary>
    Public Class XtraForm
        Inherits Form
        Private _iconOptions As FormIconOptions

        Public Sub New()
            MyBase.New()
        End Sub

        Public ReadOnly Property IconOptions As FormIconOptions
            Get
                If _iconOptions Is Nothing Then _iconOptions = New FormIconOptions(Me)
                Return _iconOptions
            End Get
        End Property
        ''' <summary>
        ''' This value is only stored. Setting Shadow or Glow draws no border effect here, whereas
        ''' the DevExpress form paints that shadow or glow around itself.
        ''' </summary>
        Public Property FormBorderEffect As FormBorderEffect

        ''' <summary>The designer's stored background image; shown as the BackgroundImage.</summary>
        Public Property BackgroundImageStore As Image
            Get
                Return Me.BackgroundImage
            End Get
            Set(value As Image)
                Me.BackgroundImage = value
            End Set
        End Property
        Public Property BackgroundImageLayoutStore As ImageLayout
            Get
                Return Me.BackgroundImageLayout
            End Get
            Set(value As ImageLayout)
                Me.BackgroundImageLayout = value
            End Set
        End Property
    End Class

    ''' <summary>Shared members of the editors: EditValue, Properties hookup, StyleController, MenuManager.</summary>
    Public Module EditorHelpers
        Friend Function StripHtml(text As String) As String
            If String.IsNullOrEmpty(text) Then Return text
            Return Regex.Replace(text, "<[^>]*>", "")
        End Function

        Friend Function ToWinBorder(style As BorderStyles) As System.Windows.Forms.BorderStyle
            Select Case style
                Case BorderStyles.NoBorder : Return System.Windows.Forms.BorderStyle.None
                Case BorderStyles.Style3D : Return System.Windows.Forms.BorderStyle.Fixed3D
                Case Else : Return System.Windows.Forms.BorderStyle.FixedSingle
            End Select
        End Function

        Friend Function ToHorizontal(h As HorzAlignment) As HorizontalAlignment
            Select Case h
                Case HorzAlignment.Center : Return HorizontalAlignment.Center
                Case HorzAlignment.Far : Return HorizontalAlignment.Right
                Case Else : Return HorizontalAlignment.Left
            End Select
        End Function
    End Module

    ''' <summary>A Button; ImageOptions.Image is shown on it.</summary>
    Public Class SimpleButton
        Inherits Button
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private ReadOnly _imageOptions As New ImageOptions()
        Private ReadOnly _appearance As New AppearanceObject()
        Private ReadOnly _lookAndFeel As New Global.DevExpress.LookAndFeel.UserLookAndFeel()

        Public Sub New()
            AddHandler _imageOptions.Changed, Sub(s, e) LayoutImage()
            AddHandler _appearance.Changed, Sub(s, e)
                                                _appearance.ApplyTo(Me)
                                                If _appearance.Options.UseTextOptions OrElse _appearance.TextOptions.HAlignment <> HorzAlignment.Default Then
                                                    Me.TextAlign = _appearance.TextOptions.ToContentAlignment()
                                                End If
                                            End Sub
        End Sub

        ''' <summary>Shows ImageOptions.Image: before the text when there is text, centred otherwise.</summary>
        Private Sub LayoutImage()
            Me.Image = _imageOptions.Image
            If _imageOptions.Image IsNot Nothing AndAlso Not String.IsNullOrEmpty(Me.Text) Then
                Dim after = TypeOf _imageOptions.ImageToTextAlignment Is ImageAlignToText AndAlso
                    (CType(_imageOptions.ImageToTextAlignment, ImageAlignToText) = ImageAlignToText.RightCenter OrElse
                     CType(_imageOptions.ImageToTextAlignment, ImageAlignToText) = ImageAlignToText.RightTop OrElse
                     CType(_imageOptions.ImageToTextAlignment, ImageAlignToText) = ImageAlignToText.RightBottom)
                Me.ImageAlign = If(after, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft)
                Me.TextImageRelation = If(after, TextImageRelation.TextBeforeImage, TextImageRelation.ImageBeforeText)
            Else
                Me.ImageAlign = ContentAlignment.MiddleCenter
                Me.TextImageRelation = TextImageRelation.Overlay
            End If
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If _imageOptions.Image IsNot Nothing Then LayoutImage()
        End Sub

        Public ReadOnly Property ImageOptions As ImageOptions
            Get
                Return _imageOptions
            End Get
        End Property
        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property
        Public ReadOnly Property LookAndFeel As Global.DevExpress.LookAndFeel.UserLookAndFeel
            Get
                Return _lookAndFeel
            End Get
        End Property
        Public Property ShowFocusRectangle As DefaultBoolean = DefaultBoolean.Default
        Public Property StyleController As Object
        Public Property ButtonStyle As BorderStyles
        Public Property AutoWidthInLayoutControl As Boolean
        ''' <summary>
        ''' AllowFocus and ToolTip are only stored in this stub. A False AllowFocus does not stop
        ''' the button from taking focus, and the ToolTip text is never shown on hover. The
        ''' DevExpress SimpleButton does both.
        ''' </summary>
        Public Property AllowFocus As Boolean = True
        Private _toolTip As String = ""
        Public Property ToolTip As String
            Get
                Return _toolTip
            End Get
            Set(value As String)
                _toolTip = value
            End Set
        End Property
    End Class

    ''' <summary>A Label; Appearance font/colours/alignment and a limited HTML text are applied.</summary>
    Public Class LabelControl
        Inherits Label
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private ReadOnly _appearance As New AppearanceObject()
        Private ReadOnly _imageOptions As New ImageOptions()
        Private _autoSizeMode As LabelAutoSizeMode = LabelAutoSizeMode.Default
        Private _rawText As String = ""
        Private _html As Boolean

        Public Event HyperlinkClick As HyperlinkClickEventHandler

        Public Sub New()
            AddHandler _appearance.Changed, Sub(s, e) ApplyAppearance()
            AddHandler _imageOptions.Changed, Sub(s, e)
                                                  Me.Image = _imageOptions.Image
                                                  If TypeOf _imageOptions.Alignment Is ContentAlignment Then Me.ImageAlign = CType(_imageOptions.Alignment, ContentAlignment)
                                              End Sub
        End Sub

        Private Sub ApplyAppearance()
            _appearance.ApplyTo(Me)
            Me.TextAlign = _appearance.TextOptions.ToContentAlignment()
            If _appearance.TextOptions.Trimming = Trimming.EllipsisCharacter OrElse _appearance.TextOptions.Trimming = Trimming.EllipsisWord OrElse _appearance.TextOptions.Trimming = Trimming.EllipsisPath Then
                Me.AutoEllipsis = True
            End If
            FitHeight()
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property
        Public ReadOnly Property ImageOptions As ImageOptions
            Get
                Return _imageOptions
            End Get
        End Property
        Public Property ImageAlignToText As ImageAlignToText
        Public Property StyleController As Object
        Public Property AllowHtmlTextInToolTip As DefaultBoolean = DefaultBoolean.Default

        ''' <summary>
        ''' With HTML allowed, the DevExpress label renders its formatting tags. This stub removes
        ''' every tag through StripHtml and shows plain text, so bold, colour or size tags change
        ''' nothing on screen.
        ''' </summary>
        Public Property AllowHtmlString As Boolean
            Get
                Return _html
            End Get
            Set(value As Boolean)
                _html = value
                Me.Text = _rawText
            End Set
        End Property

        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _autoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                _autoSizeMode = value
                ApplyAutoSize()
                FitHeight()
            End Set
        End Property

        ' The label sizes itself to its text only once it is placed: one built on a worker thread
        ' measures nothing there (Mono's text measuring is not safe across threads).
        Private Sub ApplyAutoSize()
            MyBase.AutoSize = Parent IsNot Nothing AndAlso (_autoSizeMode = LabelAutoSizeMode.Default OrElse _autoSizeMode = LabelAutoSizeMode.Horizontal)
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            ApplyAutoSize()
            MyBase.OnParentChanged(e)
        End Sub

        ''' <summary>The text as the code set it (HTML tags kept); the label shows it without tags.</summary>
        Public Shadows Property Text As String
            Get
                ' Text set through the Control type goes to the base only; then the base text is the truth.
                Dim shown = MyBase.Text
                If shown = If(_html, StripHtml(_rawText), _rawText) Then Return _rawText
                Return shown
            End Get
            Set(value As String)
                _rawText = If(value, "")
                MyBase.Text = If(_html, StripHtml(_rawText), _rawText)
                FitHeight()
            End Set
        End Property

        Private Sub FitHeight()
            If _autoSizeMode <> LabelAutoSizeMode.Vertical OrElse Me.Width <= 0 Then Return
            Try
                Dim sz = TextRenderer.MeasureText(MyBase.Text, Me.Font, New Size(Me.Width, 0), TextFormatFlags.WordBreak)
                Me.Height = Math.Max(sz.Height, Me.Font.Height) + Me.Padding.Vertical
            Catch
            End Try
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            If _autoSizeMode = LabelAutoSizeMode.Vertical Then
                Dim sz = TextRenderer.MeasureText(MyBase.Text, Me.Font, New Size(Math.Max(Me.Width, 1), 0), TextFormatFlags.WordBreak)
                Dim h = Math.Max(sz.Height, Me.Font.Height) + Me.Padding.Vertical
                If h <> Me.Height Then Me.Height = h
            End If
        End Sub

        ''' <summary>
        ''' A click anywhere on the label raises HyperlinkClick here, always with the href of the
        ''' first anchor in the raw text. DevExpress raises it only when the click lands on a link,
        ''' and passes that link.
        ''' </summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If _html Then
                Dim m = Regex.Match(_rawText, "<a\s+href\s*=\s*""?([^"">]*)""?[^>]*>", RegexOptions.IgnoreCase)
                If m.Success Then
                    Dim args As New HyperlinkClickEventArgs(m.Groups(1).Value, "")
                    args.MouseArgs = TryCast(e, MouseEventArgs)
                    RaiseEvent HyperlinkClick(Me, args)
                End If
            End If
        End Sub
    End Class

    ''' <summary>Base of the text editors: a TextBox whose EditValue mirrors Text.</summary>
    Public Class TextEdit
        Inherits TextBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private _properties As RepositoryItemTextEdit
        Private _applying As Boolean

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            Me.New(New RepositoryItemTextEdit())
        End Sub

        Protected Sub New(properties As RepositoryItemTextEdit)
            MyBase.New()
            _properties = properties
            AddHandler _properties.PropertiesChanged, Sub(s, e) ApplyProperties()
        End Sub

        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return _properties
            End Get
        End Property

        Protected Overridable Sub ApplyProperties()
            If _applying Then Return
            _applying = True
            Try
                Dim p = _properties
                p.Appearance.ApplyTo(Me)
                If p.Appearance.Options.UseTextOptions OrElse p.Appearance.TextOptions.HAlignment <> HorzAlignment.Default Then
                    Me.TextAlign = ToHorizontal(p.Appearance.TextOptions.HAlignment)
                End If
                MyBase.ReadOnly = p.ReadOnly
                If p.MaxLength > 0 Then MyBase.MaxLength = p.MaxLength
                MyBase.UseSystemPasswordChar = p.UseSystemPasswordChar
                If p.PasswordChar <> ChrW(0) Then MyBase.PasswordChar = p.PasswordChar
                If p.BorderStyle <> BorderStyles.Default Then MyBase.BorderStyle = ToWinBorder(p.BorderStyle)
            Finally
                _applying = False
            End Try
        End Sub

        ''' <summary>
        ''' The getter always returns the Text string, so a number set here comes back as its text:
        ''' setting 5 returns "5". The DevExpress TextEdit keeps the assigned object in EditValue
        ''' and shows it only as text.
        ''' </summary>
        Public Property EditValue As Object
            Get
                Return Me.Text
            End Get
            Set(value As Object)
                Me.Text = If(value Is Nothing OrElse TypeOf value Is DBNull, "", value.ToString())
            End Set
        End Property

        ''' <summary>
        ''' This value is only stored. DevExpress editors take their appearance and borders from the
        ''' assigned StyleController, but assigning one changes nothing in this stub, here or on the
        ''' other controls.
        ''' </summary>
        Public Property StyleController As Object

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A TextBox with the Properties.Buttons shown as small buttons at its right.</summary>
    Public Class ButtonEdit
        Inherits TextEdit
        Private ReadOnly _shown As New List(Of Button)()

        Public Event ButtonPressed As ButtonPressedEventHandler

        Public Sub New()
            Me.New(New RepositoryItemButtonEdit())
        End Sub

        Protected Sub New(properties As RepositoryItemButtonEdit)
            MyBase.New(properties)
            AddHandler properties.Buttons.CollectionChanged, Sub(s, e) BuildButtons()
            BuildButtons()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        Private Sub BuildButtons()
            For Each b In _shown
                Me.Controls.Remove(b)
                b.Dispose()
            Next
            _shown.Clear()
            Dim p = Me.Properties
            If p Is Nothing Then Return
            For Each eb In p.Buttons
                If eb Is Nothing OrElse Not eb.Visible Then Continue For
                Dim btn As New Button()
                btn.Text = eb.DisplayText()
                btn.Enabled = eb.Enabled
                btn.Dock = DockStyle.Right
                btn.Width = If(eb.Width > 0, eb.Width, 20)
                btn.FlatStyle = FlatStyle.Flat
                btn.FlatAppearance.BorderSize = 0
                btn.Padding = Padding.Empty
                btn.Font = New Font(FontFamily.GenericSansSerif, 7.0!)
                btn.Margin = Padding.Empty
                btn.Cursor = Cursors.Default
                btn.TabStop = False
                If eb.ImageOptions.Image IsNot Nothing Then btn.Image = eb.ImageOptions.Image
                Dim target = eb
                AddHandler btn.MouseDown, Sub(s, e)
                                              If e.Button = MouseButtons.Left Then RaiseEvent ButtonPressed(Me, New ButtonPressedEventArgs(target))
                                          End Sub
                _shown.Add(btn)
                Me.Controls.Add(btn)
            Next
        End Sub

        Public Sub PerformClick(button As EditorButton)
            RaiseEvent ButtonPressed(Me, New ButtonPressedEventArgs(button))
        End Sub
    End Class

    ''' <summary>A multi-line TextBox.</summary>
    Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            MyBase.New(New RepositoryItemMemoEdit())
            Me.Multiline = True
            Me.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
            Me.AcceptsReturn = True
        End Sub
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property
        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Me.ScrollBars = Properties.ScrollBars
            Me.WordWrap = Properties.WordWrap
        End Sub
    End Class

    ''' <summary>A CheckBox; Properties.Caption is its Text, EditValue its Checked.</summary>
    Public Class CheckEdit
        Inherits CheckBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private ReadOnly _properties As New RepositoryItemCheckEdit()

        Public Sub New()
            AddHandler _properties.PropertiesChanged, Sub(s, e)
                                                          If Not String.IsNullOrEmpty(_properties.Caption) Then MyBase.Text = _properties.Caption
                                                          _properties.Appearance.ApplyTo(Me)
                                                          MyBase.AutoCheck = Not _properties.ReadOnly
                                                      End Sub
        End Sub

        Public ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return _properties
            End Get
        End Property

        ''' <summary>
        ''' The getter always returns the Boolean Checked. The DevExpress CheckEdit instead returns
        ''' whichever of its ValueChecked or ValueUnchecked objects matches the state.
        ''' </summary>
        Public Property EditValue As Object
            Get
                Return Me.Checked
            End Get
            Set(value As Object)
                If value Is Nothing OrElse TypeOf value Is DBNull Then
                    Me.Checked = False
                ElseIf TypeOf value Is Boolean Then
                    Me.Checked = CBool(value)
                Else
                    Dim b As Boolean
                    If Boolean.TryParse(value.ToString(), b) Then
                        Me.Checked = b
                    Else
                        Me.Checked = Val(value.ToString()) <> 0
                    End If
                End If
            End Set
        End Property

        Public Property StyleController As Object
    End Class

    ''' <summary>A ComboBox; Properties.Items are its items.</summary>
    Public Class ComboBoxEdit
        Inherits ComboBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private ReadOnly _properties As RepositoryItemComboBox

        Public Event QueryCloseUp As CancelEventHandler

        Public Sub New()
            Me.New(New RepositoryItemComboBox())
        End Sub

        Protected Sub New(properties As RepositoryItemComboBox)
            MyBase.New()
            _properties = properties
            _properties.Items.Bind(MyBase.Items)
            AddHandler _properties.PropertiesChanged, Sub(s, e) ApplyProperties()
        End Sub

        Public ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return _properties
            End Get
        End Property

        Private Sub ApplyProperties()
            Dim p = _properties
            p.Appearance.ApplyTo(Me)
            If p.TextEditStyle = TextEditStyles.Standard Then
                If Me.DropDownStyle <> ComboBoxStyle.DropDown Then Me.DropDownStyle = ComboBoxStyle.DropDown
            Else
                If Me.DropDownStyle <> ComboBoxStyle.DropDownList Then Me.DropDownStyle = ComboBoxStyle.DropDownList
            End If
            If p.DropDownRows > 0 Then Me.MaxDropDownItems = p.DropDownRows
            If p.Appearance.Font Is Nothing AndAlso p.AppearanceDropDown.Font IsNot Nothing Then Me.Font = p.AppearanceDropDown.Font
        End Sub

        Public Property EditValue As Object
            Get
                If Me.SelectedItem IsNot Nothing Then Return Me.SelectedItem
                Return Me.Text
            End Get
            Set(value As Object)
                If value Is Nothing OrElse TypeOf value Is DBNull Then
                    Me.SelectedIndex = -1
                    Me.Text = ""
                    Return
                End If
                Dim i = MyBase.Items.IndexOf(value)
                If i < 0 Then
                    For k = 0 To MyBase.Items.Count - 1
                        If String.Equals(Convert.ToString(MyBase.Items(k)), value.ToString()) Then i = k : Exit For
                    Next
                End If
                If i >= 0 Then
                    Me.SelectedIndex = i
                Else
                    Me.Text = value.ToString()
                End If
            End Set
        End Property

        Public Property StyleController As Object
        Public Property MenuManager As Object

        ''' <summary>
        ''' QueryCloseUp is raised only after the list has already closed, and its Cancel flag is
        ''' never read. Setting Cancel therefore keeps nothing open, while in DevExpress a cancelled
        ''' QueryCloseUp keeps the dropdown open.
        ''' </summary>
        Protected Overrides Sub OnDropDownClosed(e As EventArgs)
            Dim c As New CancelEventArgs()
            RaiseEvent QueryCloseUp(Me, c)
            MyBase.OnDropDownClosed(e)
        End Sub
    End Class

    ''' <summary>A PictureBox; EditValue is its Image, Properties.SizeMode its SizeMode.</summary>
    Public Class PictureEdit
        Inherits PictureBox
        Private ReadOnly _properties As New RepositoryItemPictureEdit()

        Public Sub New()
            MyBase.SizeMode = PictureBoxSizeMode.Normal
            AddHandler _properties.PropertiesChanged, Sub(s, e) ApplyProperties()
        End Sub

        Private Sub ApplyProperties()
            Dim p = _properties
            Select Case p.SizeMode
                Case PictureSizeMode.Zoom, PictureSizeMode.Squeeze : MyBase.SizeMode = PictureBoxSizeMode.Zoom
                Case PictureSizeMode.Stretch, PictureSizeMode.StretchHorizontal, PictureSizeMode.StretchVertical : MyBase.SizeMode = PictureBoxSizeMode.StretchImage
                Case Else
                    MyBase.SizeMode = If(p.PictureAlignment = ContentAlignment.MiddleCenter, PictureBoxSizeMode.CenterImage, PictureBoxSizeMode.Normal)
            End Select
            If Not p.Appearance.BackColor.IsEmpty Then
                Try
                    Me.BackColor = p.Appearance.BackColor
                Catch
                End Try
            End If
            If p.BorderStyle <> BorderStyles.Default Then MyBase.BorderStyle = ToWinBorder(p.BorderStyle)
            If p.Padding <> Padding.Empty Then Me.Padding = p.Padding
        End Sub

        Public ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return _properties
            End Get
        End Property

        Public Shadows Property Image As Image
            Get
                Return MyBase.Image
            End Get
            Set(value As Image)
                MyBase.Image = value
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return MyBase.Image
            End Get
            Set(value As Object)
                If value Is Nothing OrElse TypeOf value Is DBNull Then
                    Me.Image = Nothing
                ElseIf TypeOf value Is Image Then
                    Me.Image = CType(value, Image)
                ElseIf TypeOf value Is Byte() Then
                    Try
                        Me.Image = Image.FromStream(New IO.MemoryStream(CType(value, Byte())))
                    Catch
                        Me.Image = Nothing
                    End Try
                ElseIf TypeOf value Is String AndAlso IO.File.Exists(CStr(value)) Then
                    Me.ImageLocation = CStr(value)
                End If
            End Set
        End Property

        Public Property StyleController As Object
        Public Property MenuManager As Object
        Public Property ToolTip As String = ""
    End Class

    ''' <summary>A ProgressBar; EditValue sets its Value (clamped).</summary>
    Public Class ProgressBarControl
        Inherits ProgressBar
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private ReadOnly _properties As New RepositoryItemProgressBar()
        Private _value As Object = 0

        Public Sub New()
            AddHandler _properties.PropertiesChanged, Sub(s, e)
                                                          Try
                                                              Me.Minimum = _properties.Minimum
                                                              Me.Maximum = Math.Max(_properties.Minimum, _properties.Maximum)
                                                          Catch
                                                          End Try
                                                      End Sub
        End Sub

        Public ReadOnly Property Properties As RepositoryItemProgressBar
            Get
                Return _properties
            End Get
        End Property

        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                _value = value
                Dim d As Double = 0
                If value IsNot Nothing AndAlso Not TypeOf value Is DBNull Then Double.TryParse(Convert.ToString(value, Globalization.CultureInfo.InvariantCulture), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, d)
                Dim v = CInt(Math.Round(d))
                v = Math.Max(Me.Minimum, Math.Min(Me.Maximum, v))
                Me.Value = v
            End Set
        End Property
    End Class

    ''' <summary>A TrackBar; Properties.Minimum/Maximum apply, Labels are kept.</summary>
    Public Class TrackBarControl
        Inherits TrackBar
        Private ReadOnly _properties As New RepositoryItemTrackBar()

        Public Sub New()
            Me.Minimum = _properties.Minimum
            Me.Maximum = _properties.Maximum
            AddHandler _properties.PropertiesChanged, Sub(s, e)
                                                          Try
                                                              Me.Minimum = _properties.Minimum
                                                              Me.Maximum = Math.Max(_properties.Minimum, _properties.Maximum)
                                                              If _properties.TickFrequency > 0 Then Me.TickFrequency = _properties.TickFrequency
                                                          Catch
                                                          End Try
                                                      End Sub
        End Sub

        Public ReadOnly Property Properties As RepositoryItemTrackBar
            Get
                Return _properties
            End Get
        End Property

        Public Property EditValue As Object
            Get
                Return Me.Value
            End Get
            Set(value As Object)
                Dim v As Integer = 0
                If value IsNot Nothing AndAlso Not TypeOf value Is DBNull Then Integer.TryParse(value.ToString(), v)
                Me.Value = Math.Max(Me.Minimum, Math.Min(Me.Maximum, v))
            End Set
        End Property

        Public Property StyleController As Object
    End Class

    ''' <summary>A GroupBox with its Text as caption; ContentImage is drawn in its client area.</summary>
    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private _contentImage As Image
        Private _showCaption As Boolean = True
        Private _caption As String = ""
        Private ReadOnly _appearance As New AppearanceObject()
        Private ReadOnly _appearanceCaption As New AppearanceObject()

        Public Sub New()
            Me.SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            AddHandler _appearance.Changed, Sub(s, e) _appearance.ApplyTo(Me)
        End Sub

        Public Property ContentImage As Image
            Get
                Return _contentImage
            End Get
            Set(value As Image)
                _contentImage = value
                Me.Invalidate()
            End Set
        End Property
        Public Property ContentImageAlignment As ContentAlignment = ContentAlignment.MiddleCenter

        Public Property ShowCaption As Boolean
            Get
                Return _showCaption
            End Get
            Set(value As Boolean)
                _showCaption = value
                MyBase.Text = If(value, _caption, "")
            End Set
        End Property

        Public Shadows Property Text As String
            Get
                If _showCaption Then Return MyBase.Text
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                MyBase.Text = If(_showCaption, _caption, "")
            End Set
        End Property

        Public ReadOnly Property AppearanceCaption As AppearanceObject
            Get
                Return _appearanceCaption
            End Get
        End Property
        ''' <summary>
        ''' CaptionLocation is only stored, so the caption stays where the GroupBox draws it. The
        ''' DevExpress GroupControl moves the caption to the chosen side.
        ''' </summary>
        Public Property CaptionLocation As Locations
        Public Property BorderStyle As BorderStyles
        Public Property FireScrollEventOnMouseWheel As Boolean

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim img = _contentImage
            If img Is Nothing Then Return
            Try
                Dim area = Me.DisplayRectangle
                Dim w = img.Width, h = img.Height
                If w > area.Width OrElse h > area.Height Then
                    Dim f = Math.Min(area.Width / CDbl(w), area.Height / CDbl(h))
                    w = CInt(w * f) : h = CInt(h * f)
                End If
                Dim x = area.Left + (area.Width - w) \ 2
                Dim y = area.Top + (area.Height - h) \ 2
                Select Case ContentImageAlignment
                    Case ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight : y = area.Top
                    Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight : y = area.Bottom - h
                End Select
                Select Case ContentImageAlignment
                    Case ContentAlignment.TopLeft, ContentAlignment.MiddleLeft, ContentAlignment.BottomLeft : x = area.Left
                    Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight : x = area.Right - w
                End Select
                e.Graphics.DrawImage(img, New Rectangle(x, y, w, h))
            Catch
            End Try
        End Sub
    End Class

    ''' <summary>A Panel; its Appearance is applied to it.</summary>
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private ReadOnly _appearance As New AppearanceObject()

        Public Sub New()
            AddHandler _appearance.Changed, Sub(s, e) _appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property
    End Class

    ''' <summary>The vertical scroll of an XtraScrollableControl (a VScrollProperties over it).</summary>
    Public Class XtraScrollProperties
        Inherits VScrollProperties
        Public Sub New(container As ScrollableControl)
            MyBase.New(container)
        End Sub
    End Class

    ''' <summary>A scrolling Panel; VerticalScroll is an XtraScrollProperties.</summary>
    Public Class XtraScrollableControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private _vscroll As XtraScrollProperties
        Private ReadOnly _appearance As New AppearanceObject()

        Public Sub New()
            Me.AutoScroll = True
            AddHandler _appearance.Changed, Sub(s, e) _appearance.ApplyTo(Me)
        End Sub

        Public Shadows ReadOnly Property VerticalScroll As XtraScrollProperties
            Get
                If _vscroll Is Nothing Then _vscroll = New XtraScrollProperties(Me)
                Return _vscroll
            End Get
        End Property

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property
    End Class

    ''' <summary>A thin line: a Control that paints a horizontal line.</summary>
    Public Class SeparatorControl
        Inherits Control
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Sub New()
            Me.SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor, True)
            Me.TabStop = False
        End Sub
        Public Property LineAlignment As Alignment = Alignment.Center
        Public Property AutoSizeMode As Boolean
        Public Property LineColor As Color = Color.Empty
        Public Property LineThickness As Integer = 1
        Public Property LineOrientation As Orientation = Orientation.Horizontal

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim c = If(LineColor.IsEmpty, SystemColors.ControlDark, LineColor)
            Using p As New Pen(c, Math.Max(1, LineThickness))
                If LineOrientation = Orientation.Horizontal Then
                    Dim y = Me.Height \ 2
                    If LineAlignment = Alignment.Near Then y = 0
                    If LineAlignment = Alignment.Far Then y = Me.Height - 1
                    e.Graphics.DrawLine(p, Me.Padding.Left, y, Me.Width - Me.Padding.Right, y)
                Else
                    Dim x = Me.Width \ 2
                    e.Graphics.DrawLine(p, x, Me.Padding.Top, x, Me.Height - Me.Padding.Bottom)
                End If
            End Using
        End Sub
    End Class

    ''' <summary>XtraMessageBox.Show → MessageBox.Show.</summary>
    Public NotInheritable Class XtraMessageBox
        Private Sub New()
        End Sub
        ''' <summary>
        ''' This shows the standard system MessageBox rather than the skinned DevExpress message
        ''' form, so the application's skin colours and fonts are not applied to it.
        ''' </summary>
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

    ''' <summary>A folder dialog with FolderBrowserDialog behaviour.</summary>
    Public Class XtraFolderBrowserDialog
        Inherits Component
        Private ReadOnly _dlg As New FolderBrowserDialog()

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property SelectedPath As String
            Get
                Return _dlg.SelectedPath
            End Get
            Set(value As String)
                _dlg.SelectedPath = value
            End Set
        End Property
        Public Property ShowNewFolderButton As Boolean
            Get
                Return _dlg.ShowNewFolderButton
            End Get
            Set(value As Boolean)
                _dlg.ShowNewFolderButton = value
            End Set
        End Property

        ''' <summary>
        ''' This opens the plain WinForms folder dialog rather than the skinned DevExpress one. Only
        ''' SelectedPath and ShowNewFolderButton are passed through to it.
        ''' </summary>
        Public Function ShowDialog() As DialogResult
            Return _dlg.ShowDialog()
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _dlg.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Drawing
End Namespace

Namespace DevExpress.XtraEditors.ColorPick.Picker
End Namespace

Namespace DevExpress.XtraEditors.TextEditController
End Namespace
