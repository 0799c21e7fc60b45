Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormInfo))
        Me.LabelVel = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.Label4 = New DevExpress.XtraEditors.LabelControl()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PictureYoutube = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureTwitter = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureFace = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.PictureYoutube.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureTwitter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureFace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelVel
        '
        Me.LabelVel.Appearance.Font = New System.Drawing.Font("Eras Medium ITC", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVel.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelVel.Appearance.Options.UseFont = True
        Me.LabelVel.Appearance.Options.UseForeColor = True
        Me.LabelVel.Appearance.Options.UseTextOptions = True
        Me.LabelVel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelVel.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelVel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelVel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelVel.Location = New System.Drawing.Point(129, 2)
        Me.LabelVel.Name = "LabelVel"
        Me.LabelVel.Size = New System.Drawing.Size(462, 172)
        Me.LabelVel.TabIndex = 169
        Me.LabelVel.Text = resources.GetString("LabelVel.Text")
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Eras Medium ITC", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl4.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl4.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(15, 207)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(101, 17)
        Me.LabelControl4.TabIndex = 168
        Me.LabelControl4.Text = "Look My Social:"
        '
        'Label4
        '
        Me.Label4.Appearance.Font = New System.Drawing.Font("Eras Medium ITC", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Appearance.ForeColor = System.Drawing.Color.White
        Me.Label4.Appearance.Options.UseFont = True
        Me.Label4.Appearance.Options.UseForeColor = True
        Me.Label4.Appearance.Options.UseTextOptions = True
        Me.Label4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Label4.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.Label4.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Label4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label4.Location = New System.Drawing.Point(11, 172)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 20)
        Me.Label4.TabIndex = 169
        Me.Label4.Text = "Version Actual:"
        '
        'Button2
        '
        Me.Button2.BackgroundImage = ImageResources.button_hover_end
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(436, 186)
        Me.Button2.Margin = New System.Windows.Forms.Padding(0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(158, 38)
        Me.Button2.TabIndex = 156
        Me.Button2.UseVisualStyleBackColor = True
        '
        'PictureYoutube
        '
        Me.PictureYoutube.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureYoutube.EditValue = ImageResources.youbueek_byn
        Me.PictureYoutube.Location = New System.Drawing.Point(227, 184)
        Me.PictureYoutube.Name = "PictureYoutube"
        Me.PictureYoutube.Properties.AllowFocused = False
        Me.PictureYoutube.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureYoutube.Properties.Appearance.Options.UseBackColor = True
        Me.PictureYoutube.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureYoutube.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureYoutube.Properties.ShowMenu = False
        Me.PictureYoutube.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureYoutube.Size = New System.Drawing.Size(40, 40)
        Me.PictureYoutube.TabIndex = 170
        '
        'PictureTwitter
        '
        Me.PictureTwitter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureTwitter.EditValue = ImageResources.twittereek_byn
        Me.PictureTwitter.Location = New System.Drawing.Point(181, 184)
        Me.PictureTwitter.Name = "PictureTwitter"
        Me.PictureTwitter.Properties.AllowFocused = False
        Me.PictureTwitter.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureTwitter.Properties.Appearance.Options.UseBackColor = True
        Me.PictureTwitter.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureTwitter.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureTwitter.Properties.ShowMenu = False
        Me.PictureTwitter.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureTwitter.Size = New System.Drawing.Size(40, 40)
        Me.PictureTwitter.TabIndex = 171
        '
        'PictureFace
        '
        Me.PictureFace.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureFace.EditValue = ImageResources.faceeek_byn
        Me.PictureFace.Location = New System.Drawing.Point(135, 184)
        Me.PictureFace.Name = "PictureFace"
        Me.PictureFace.Properties.AllowFocused = False
        Me.PictureFace.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureFace.Properties.Appearance.Options.UseBackColor = True
        Me.PictureFace.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureFace.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureFace.Properties.ShowMenu = False
        Me.PictureFace.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureFace.Size = New System.Drawing.Size(40, 40)
        Me.PictureFace.TabIndex = 172
        '
        'FormInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayoutStore = System.Windows.Forms.ImageLayout.Center
        Me.BackgroundImageStore = ImageResources.yotube_banner_hover
        Me.ClientSize = New System.Drawing.Size(598, 228)
        Me.Controls.Add(Me.PictureFace)
        Me.Controls.Add(Me.PictureTwitter)
        Me.Controls.Add(Me.PictureYoutube)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelVel)
        Me.Controls.Add(Me.Button2)
        Me.DoubleBuffered = True
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormInfo.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.LargeImage = ImageResources.about_icon
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Credits"
        CType(Me.PictureYoutube.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureTwitter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureFace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Button2 As Button
    Friend WithEvents LabelControl4 As LabelControl
    Friend WithEvents Label4 As LabelControl
    Friend WithEvents LabelVel As LabelControl
    Friend WithEvents PictureYoutube As PictureEdit
    Friend WithEvents PictureTwitter As PictureEdit
    Friend WithEvents PictureFace As PictureEdit
End Class
