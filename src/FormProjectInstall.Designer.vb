<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormProjectInstall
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormProjectInstall))
        Me.BotonInstalar = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelVel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBarControl1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelTamaño = New DevExpress.XtraEditors.LabelControl()
        Me.LabelEstado = New DevExpress.XtraEditors.LabelControl()
        Me.btnStop = New DevExpress.XtraEditors.SimpleButton()
        Me.btnResume = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPause = New DevExpress.XtraEditors.SimpleButton()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TextBox1 = New DevExpress.XtraEditors.TextEdit()
        Me.BackgroundLoad1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundFinal = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundLoad2 = New System.ComponentModel.BackgroundWorker()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ComboBox3 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BotonCerrar = New DevExpress.XtraEditors.SimpleButton()
        Me.BotonIcon = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.GifColores = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBox3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BotonIcon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GifColores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BotonInstalar
        '
        Me.BotonInstalar.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonInstalar.Appearance.Options.UseFont = True
        Me.BotonInstalar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonInstalar.ImageOptions.Image = Global.ImageResources.Check_24x24
        Me.BotonInstalar.Location = New System.Drawing.Point(61, 444)
        Me.BotonInstalar.Name = "BotonInstalar"
        Me.BotonInstalar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.BotonInstalar.Size = New System.Drawing.Size(140, 32)
        Me.BotonInstalar.TabIndex = 157
        Me.BotonInstalar.Text = "INSTALL"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl2)
        Me.GroupControl1.Location = New System.Drawing.Point(6, 100)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(442, 340)
        Me.GroupControl1.TabIndex = 154
        Me.GroupControl1.Text = "GroupControl1"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl1)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 2)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(438, 336)
        Me.XtraScrollableControl2.TabIndex = 148
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(415, 17)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Install Package"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LabelVel)
        Me.Panel1.Controls.Add(Me.ProgressBarControl1)
        Me.Panel1.Controls.Add(Me.LabelTamaño)
        Me.Panel1.Controls.Add(Me.LabelEstado)
        Me.Panel1.Controls.Add(Me.btnStop)
        Me.Panel1.Controls.Add(Me.btnResume)
        Me.Panel1.Controls.Add(Me.btnPause)
        Me.Panel1.Location = New System.Drawing.Point(6, 100)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(442, 378)
        Me.Panel1.TabIndex = 5
        Me.Panel1.Tag = "Panel"
        Me.Panel1.Visible = False
        '
        'LabelVel
        '
        Me.LabelVel.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVel.Appearance.Options.UseFont = True
        Me.LabelVel.Appearance.Options.UseTextOptions = True
        Me.LabelVel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelVel.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelVel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelVel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelVel.Location = New System.Drawing.Point(91, 154)
        Me.LabelVel.Name = "LabelVel"
        Me.LabelVel.Size = New System.Drawing.Size(261, 51)
        Me.LabelVel.TabIndex = 175
        Me.LabelVel.Text = "Downloading File"
        '
        'ProgressBarControl1
        '
        Me.ProgressBarControl1.Location = New System.Drawing.Point(91, 123)
        Me.ProgressBarControl1.Name = "ProgressBarControl1"
        Me.ProgressBarControl1.Size = New System.Drawing.Size(261, 26)
        Me.ProgressBarControl1.TabIndex = 174
        '
        'LabelTamaño
        '
        Me.LabelTamaño.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTamaño.Appearance.Options.UseFont = True
        Me.LabelTamaño.Appearance.Options.UseTextOptions = True
        Me.LabelTamaño.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelTamaño.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelTamaño.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelTamaño.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelTamaño.Location = New System.Drawing.Point(91, 101)
        Me.LabelTamaño.Name = "LabelTamaño"
        Me.LabelTamaño.Size = New System.Drawing.Size(261, 17)
        Me.LabelTamaño.TabIndex = 173
        Me.LabelTamaño.Text = "IS"
        '
        'LabelEstado
        '
        Me.LabelEstado.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEstado.Appearance.Options.UseFont = True
        Me.LabelEstado.Appearance.Options.UseTextOptions = True
        Me.LabelEstado.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelEstado.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelEstado.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelEstado.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelEstado.Location = New System.Drawing.Point(91, 44)
        Me.LabelEstado.Name = "LabelEstado"
        Me.LabelEstado.Size = New System.Drawing.Size(261, 45)
        Me.LabelEstado.TabIndex = 169
        Me.LabelEstado.Text = "Preparing.."
        '
        'btnStop
        '
        Me.btnStop.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.Appearance.Options.UseFont = True
        Me.btnStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStop.Location = New System.Drawing.Point(275, 264)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnStop.Size = New System.Drawing.Size(77, 30)
        Me.btnStop.TabIndex = 161
        Me.btnStop.Text = "STOP"
        '
        'btnResume
        '
        Me.btnResume.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResume.Appearance.Options.UseFont = True
        Me.btnResume.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnResume.Location = New System.Drawing.Point(183, 264)
        Me.btnResume.Name = "btnResume"
        Me.btnResume.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnResume.Size = New System.Drawing.Size(77, 30)
        Me.btnResume.TabIndex = 160
        Me.btnResume.Text = "RESUME"
        '
        'btnPause
        '
        Me.btnPause.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPause.Appearance.Options.UseFont = True
        Me.btnPause.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPause.Location = New System.Drawing.Point(91, 264)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnPause.Size = New System.Drawing.Size(77, 30)
        Me.btnPause.TabIndex = 159
        Me.btnPause.Text = "PAUSE"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "fabric_logo_vector.svg.png")
        '
        'TextBox1
        '
        Me.TextBox1.EditValue = "MyPaCk"
        Me.TextBox1.Location = New System.Drawing.Point(136, 20)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Properties.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Properties.Appearance.Options.UseFont = True
        Me.TextBox1.Properties.Appearance.Options.UseTextOptions = True
        Me.TextBox1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextBox1.Size = New System.Drawing.Size(271, 20)
        Me.TextBox1.TabIndex = 153
        '
        'BackgroundLoad1
        '
        Me.BackgroundLoad1.WorkerReportsProgress = True
        Me.BackgroundLoad1.WorkerSupportsCancellation = True
        '
        'BackgroundFinal
        '
        Me.BackgroundFinal.WorkerReportsProgress = True
        Me.BackgroundFinal.WorkerSupportsCancellation = True
        '
        'BackgroundLoad2
        '
        Me.BackgroundLoad2.WorkerReportsProgress = True
        Me.BackgroundLoad2.WorkerSupportsCancellation = True
        '
        'ComboBox3
        '
        Me.ComboBox3.EditValue = ""
        Me.ComboBox3.Enabled = False
        Me.ComboBox3.Location = New System.Drawing.Point(263, 61)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Properties.AllowFocused = False
        Me.ComboBox3.Properties.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.Properties.Appearance.Options.UseFont = True
        Me.ComboBox3.Properties.Appearance.Options.UseTextOptions = True
        Me.ComboBox3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ComboBox3.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.Properties.AppearanceDropDown.Options.UseFont = True
        Me.ComboBox3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBox3.Properties.DropDownRows = 10
        Me.ComboBox3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ComboBox3.Size = New System.Drawing.Size(144, 22)
        Me.ComboBox3.TabIndex = 162
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'BotonCerrar
        '
        Me.BotonCerrar.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonCerrar.Appearance.Options.UseFont = True
        Me.BotonCerrar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonCerrar.Location = New System.Drawing.Point(254, 444)
        Me.BotonCerrar.Name = "BotonCerrar"
        Me.BotonCerrar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.BotonCerrar.Size = New System.Drawing.Size(140, 32)
        Me.BotonCerrar.TabIndex = 166
        Me.BotonCerrar.Text = "CLOSE"
        '
        'BotonIcon
        '
        Me.BotonIcon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonIcon.EditValue = Global.ImageResources.TntIcon
        Me.BotonIcon.Location = New System.Drawing.Point(58, 20)
        Me.BotonIcon.Name = "BotonIcon"
        Me.BotonIcon.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BotonIcon.Properties.Appearance.Options.UseBackColor = True
        Me.BotonIcon.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.BotonIcon.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Never
        Me.BotonIcon.Properties.ShowMenu = False
        Me.BotonIcon.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.BotonIcon.Size = New System.Drawing.Size(64, 64)
        Me.BotonIcon.TabIndex = 167
        Me.BotonIcon.Tag = ""
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(133, 62)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(128, 18)
        Me.LabelControl2.TabIndex = 168
        Me.LabelControl2.Text = "Version"
        '
        'GifColores
        '
        Me.GifColores.EditValue = Global.ImageResources.circle_in_progress
        Me.GifColores.Location = New System.Drawing.Point(0, 0)
        Me.GifColores.Name = "GifColores"
        Me.GifColores.Properties.AllowFocused = False
        Me.GifColores.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GifColores.Properties.Appearance.Options.UseBackColor = True
        Me.GifColores.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GifColores.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Never
        Me.GifColores.Properties.ShowMenu = False
        Me.GifColores.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.GifColores.Size = New System.Drawing.Size(454, 3)
        Me.GifColores.TabIndex = 169
        Me.GifColores.Visible = False
        '
        'FormProjectInstall
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(454, 484)
        Me.Controls.Add(Me.GifColores)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.BotonIcon)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BotonInstalar)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.BotonCerrar)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormProjectInstall.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = Global.ImageResources.botton_settings_grey
        Me.IconOptions.LargeImage = Global.ImageResources.botton_settings_grey
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormProjectInstall"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "L"
        Me.Text = "INSTALL"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBox3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BotonIcon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GifColores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BotonInstalar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnStop As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnResume As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPause As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextBox1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BackgroundLoad1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundFinal As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundLoad2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBox3 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents LabelEstado As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelTamaño As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBarControl1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelVel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BotonCerrar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BotonIcon As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GifColores As DevExpress.XtraEditors.PictureEdit
End Class
