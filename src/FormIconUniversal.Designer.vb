<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormIconUniversal
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GalleryItemGroup1 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormIconUniversal))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.fileDialog = New DevExpress.XtraEditors.SimpleButton()
        Me.Button3 = New DevExpress.XtraEditors.SimpleButton()
        Me.ok = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.ImageDemo = New DevExpress.XtraEditors.PictureEdit()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GalleryControl1 = New DevExpress.XtraBars.Ribbon.GalleryControl()
        Me.GalleryControlClient2 = New DevExpress.XtraBars.Ribbon.GalleryControlClient()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.ImageDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GalleryControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GalleryControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.fileDialog)
        Me.GroupControl1.Controls.Add(Me.Button3)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 380)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(155, 115)
        Me.GroupControl1.TabIndex = 6
        Me.GroupControl1.Text = "File Manager"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(83, 67)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(65, 32)
        Me.LabelControl1.TabIndex = 169
        Me.LabelControl1.Text = "Remove Icon"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl4.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl4.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Location = New System.Drawing.Point(8, 67)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(65, 32)
        Me.LabelControl4.TabIndex = 168
        Me.LabelControl4.Text = "Import Icon"
        '
        'fileDialog
        '
        Me.fileDialog.BackgroundImage = ImageResources._1439025917_Folder
        Me.fileDialog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.fileDialog.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.fileDialog.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fileDialog.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.fileDialog.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.fileDialog.Location = New System.Drawing.Point(102, 37)
        Me.fileDialog.LookAndFeel.SkinName = "Office 2016 Colorful"
        Me.fileDialog.LookAndFeel.UseDefaultLookAndFeel = False
        Me.fileDialog.Name = "fileDialog"
        Me.fileDialog.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.fileDialog.Size = New System.Drawing.Size(27, 27)
        Me.fileDialog.TabIndex = 4
        '
        'Button3
        '
        Me.Button3.BackgroundImage = ImageResources._1439026000_Garbage
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Button3.Location = New System.Drawing.Point(27, 37)
        Me.Button3.LookAndFeel.SkinName = "Office 2016 Colorful"
        Me.Button3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Button3.Name = "Button3"
        Me.Button3.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.Button3.Size = New System.Drawing.Size(27, 27)
        Me.Button3.TabIndex = 5
        '
        'ok
        '
        Me.ok.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok.Appearance.Options.UseFont = True
        Me.ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ok.Location = New System.Drawing.Point(31, 214)
        Me.ok.Name = "ok"
        Me.ok.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.ok.Size = New System.Drawing.Size(96, 30)
        Me.ok.TabIndex = 9
        Me.ok.Text = "Accept"
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.ImageDemo)
        Me.GroupControl2.Controls.Add(Me.GroupControl1)
        Me.GroupControl2.Controls.Add(Me.ok)
        Me.GroupControl2.Location = New System.Drawing.Point(465, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(155, 495)
        Me.GroupControl2.TabIndex = 7
        Me.GroupControl2.Text = "Select Icon"
        '
        'ImageDemo
        '
        Me.ImageDemo.Cursor = System.Windows.Forms.Cursors.Default
        Me.ImageDemo.EditValue = ImageResources._512_CDs_AND_DVDs_128
        Me.ImageDemo.Location = New System.Drawing.Point(47, 135)
        Me.ImageDemo.Name = "ImageDemo"
        Me.ImageDemo.Properties.AllowFocused = False
        Me.ImageDemo.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ImageDemo.Properties.Appearance.Options.UseBackColor = True
        Me.ImageDemo.Properties.Padding = New System.Windows.Forms.Padding(2)
        Me.ImageDemo.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.ImageDemo.Properties.ShowMenu = False
        Me.ImageDemo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.ImageDemo.Size = New System.Drawing.Size(64, 64)
        Me.ImageDemo.TabIndex = 158
        Me.ImageDemo.Tag = String.Empty
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "MyIcon"
        '
        'GalleryControl1
        '
        Me.GalleryControl1.Controls.Add(Me.GalleryControlClient2)
        Me.GalleryControl1.Gallery.AllowMarqueeSelection = True
        Me.GalleryControl1.Gallery.ContentHorzAlignment = DevExpress.Utils.HorzAlignment.Center
        GalleryItemGroup1.Caption = "UserIcons"
        Me.GalleryControl1.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup1})
        Me.GalleryControl1.Gallery.HoverImageSize = New System.Drawing.Size(60, 60)
        Me.GalleryControl1.Gallery.ImageSize = New System.Drawing.Size(58, 58)
        Me.GalleryControl1.Gallery.OptionsImageLoad.AnimationType = DevExpress.Utils.ImageContentAnimationType.SegmentedFade
        Me.GalleryControl1.Gallery.OptionsImageLoad.AsyncLoad = True
        Me.GalleryControl1.Gallery.ScrollMode = DevExpress.XtraBars.Ribbon.Gallery.GalleryScrollMode.Smooth
        Me.GalleryControl1.Gallery.ScrollSpeed = 2.0!
        Me.GalleryControl1.Gallery.ShowGroupCaption = False
        Me.GalleryControl1.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Show
        Me.GalleryControl1.Location = New System.Drawing.Point(0, 0)
        Me.GalleryControl1.Name = "GalleryControl1"
        Me.GalleryControl1.Size = New System.Drawing.Size(465, 495)
        Me.GalleryControl1.TabIndex = 9
        Me.GalleryControl1.Text = "GalleryControl1"
        '
        'GalleryControlClient2
        '
        Me.GalleryControlClient2.GalleryControl = Me.GalleryControl1
        Me.GalleryControlClient2.Location = New System.Drawing.Point(2, 2)
        Me.GalleryControlClient2.Size = New System.Drawing.Size(461, 491)
        '
        'FormIconUniversal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 495)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GalleryControl1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormIconUniversal.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = ImageResources._06_Frames_30
        Me.IconOptions.LargeImage = ImageResources._06_Frames_31
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormIconUniversal"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Icon Management"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.ImageDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GalleryControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GalleryControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents fileDialog As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ok As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Button3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Private WithEvents GalleryControl1 As DevExpress.XtraBars.Ribbon.GalleryControl
    Private WithEvents GalleryControlClient2 As DevExpress.XtraBars.Ribbon.GalleryControlClient
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ImageDemo As DevExpress.XtraEditors.PictureEdit
End Class
