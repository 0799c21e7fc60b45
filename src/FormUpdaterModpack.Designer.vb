<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUpdaterModpack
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUpdaterModpack))
        Me.btnStop = New DevExpress.XtraEditors.SimpleButton()
        Me.btnResume = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPause = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelVel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBarControl1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelEstado = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.TextBox1 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.iniciar11 = New DevExpress.XtraEditors.SimpleButton()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.PanelCheck = New DevExpress.XtraEditors.PanelControl()
        Me.PictureBox2 = New DevExpress.XtraEditors.PictureEdit()
        Me.Label5 = New DevExpress.XtraEditors.LabelControl()
        Me.Label6 = New DevExpress.XtraEditors.LabelControl()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New DevExpress.XtraEditors.LabelControl()
        Me.Label3 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.GroupControl()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.PanelCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCheck.SuspendLayout()
        CType(Me.PictureBox2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnStop
        '
        Me.btnStop.Appearance.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(New Byte() {83, 101, 103, 111, 101, 32, 85, 73}), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.Appearance.Options.UseFont = True
        Me.btnStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStop.Location = New System.Drawing.Point(223, 231)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnStop.Size = New System.Drawing.Size(71, 33)
        Me.btnStop.TabIndex = 165
        Me.btnStop.Text = "Cancelar"
        '
        'btnResume
        '
        Me.btnResume.Appearance.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(New Byte() {83, 101, 103, 111, 101, 32, 85, 73}), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResume.Appearance.Options.UseFont = True
        Me.btnResume.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnResume.Location = New System.Drawing.Point(136, 231)
        Me.btnResume.Name = "btnResume"
        Me.btnResume.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnResume.Size = New System.Drawing.Size(71, 33)
        Me.btnResume.TabIndex = 164
        Me.btnResume.Text = "Reanudar"
        '
        'btnPause
        '
        Me.btnPause.Appearance.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(New Byte() {83, 101, 103, 111, 101, 32, 85, 73}), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPause.Appearance.Options.UseFont = True
        Me.btnPause.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPause.Location = New System.Drawing.Point(49, 231)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnPause.Size = New System.Drawing.Size(71, 33)
        Me.btnPause.TabIndex = 163
        Me.btnPause.Text = "Pausar"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LabelVel)
        Me.PanelControl2.Controls.Add(Me.ProgressBarControl1)
        Me.PanelControl2.Controls.Add(Me.LabelEstado)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.btnResume)
        Me.PanelControl2.Controls.Add(Me.btnStop)
        Me.PanelControl2.Controls.Add(Me.btnPause)
        Me.PanelControl2.Location = New System.Drawing.Point(7, 68)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(342, 313)
        Me.PanelControl2.TabIndex = 167
        Me.PanelControl2.Tag = "2,96"
        Me.PanelControl2.Visible = False
        '
        'LabelVel
        '
        Me.LabelVel.Appearance.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(New Byte() {83, 101, 103, 111, 101, 32, 85, 73}), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVel.Appearance.Options.UseFont = True
        Me.LabelVel.Appearance.Options.UseTextOptions = True
        Me.LabelVel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelVel.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelVel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelVel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelVel.Location = New System.Drawing.Point(5, 168)
        Me.LabelVel.Name = "LabelVel"
        Me.LabelVel.Size = New System.Drawing.Size(332, 40)
        Me.LabelVel.TabIndex = 179
        Me.LabelVel.Tag = "2,96,Progress Bar"
        Me.LabelVel.Text = "Progress Percentage: 0 %"
        '
        'ProgressBarControl1
        '
        Me.ProgressBarControl1.Location = New System.Drawing.Point(5, 136)
        Me.ProgressBarControl1.Name = "ProgressBarControl1"
        Me.ProgressBarControl1.Size = New System.Drawing.Size(332, 26)
        Me.ProgressBarControl1.TabIndex = 178
        '
        'LabelEstado
        '
        Me.LabelEstado.Appearance.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(New Byte() {83, 101, 103, 111, 101, 32, 85, 73}), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEstado.Appearance.Options.UseFont = True
        Me.LabelEstado.Appearance.Options.UseTextOptions = True
        Me.LabelEstado.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelEstado.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelEstado.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelEstado.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelEstado.Location = New System.Drawing.Point(5, 83)
        Me.LabelEstado.Name = "LabelEstado"
        Me.LabelEstado.Size = New System.Drawing.Size(332, 47)
        Me.LabelEstado.TabIndex = 177
        Me.LabelEstado.Tag = "2,95,Progress Bar"
        Me.LabelEstado.Text = "current parameter (check state)"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(New Byte() {83, 101, 103, 111, 101, 32, 85, 73}), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(5, 24)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(330, 40)
        Me.LabelControl1.TabIndex = 176
        Me.LabelControl1.Text = "Actualizando Modpack"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Controls.Add(Me.TextBox1)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(338, 248)
        Me.XtraScrollableControl2.TabIndex = 168
        '
        'TextBox1
        '
        Me.TextBox1.Appearance.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(New Byte() {83, 101, 103, 111, 101, 32, 85, 73}), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Appearance.Options.UseFont = True
        Me.TextBox1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TextBox1.Location = New System.Drawing.Point(5, 5)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(313, 0)
        Me.TextBox1.TabIndex = 0
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(New Byte() {83, 101, 103, 111, 101, 32, 85, 73}), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton1.Location = New System.Drawing.Point(197, 349)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton1.Size = New System.Drawing.Size(119, 28)
        Me.SimpleButton1.TabIndex = 171
        Me.SimpleButton1.Tag = "2,52"
        Me.SimpleButton1.Text = "No Actualizar"
        '
        'iniciar11
        '
        Me.iniciar11.Appearance.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(New Byte() {83, 101, 103, 111, 101, 32, 85, 73}), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iniciar11.Appearance.Options.UseFont = True
        Me.iniciar11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iniciar11.Location = New System.Drawing.Point(41, 349)
        Me.iniciar11.Name = "iniciar11"
        Me.iniciar11.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.iniciar11.Size = New System.Drawing.Size(119, 28)
        Me.iniciar11.TabIndex = 170
        Me.iniciar11.Tag = "2,52"
        Me.iniciar11.Text = "Actualizar"
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'BackgroundWorker2
        '
        Me.BackgroundWorker2.WorkerReportsProgress = True
        Me.BackgroundWorker2.WorkerSupportsCancellation = True
        '
        'PanelCheck
        '
        Me.PanelCheck.Controls.Add(Me.PictureBox2)
        Me.PanelCheck.Controls.Add(Me.Label5)
        Me.PanelCheck.Controls.Add(Me.Label6)
        Me.PanelCheck.Location = New System.Drawing.Point(7, 68)
        Me.PanelCheck.Name = "PanelCheck"
        Me.PanelCheck.Size = New System.Drawing.Size(342, 313)
        Me.PanelCheck.TabIndex = 169
        Me.PanelCheck.Tag = "2,96"
        Me.PanelCheck.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.EditValue = Global.ImageResources.check
        Me.PictureBox2.Location = New System.Drawing.Point(5, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Properties.AllowFocused = False
        Me.PictureBox2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Properties.Appearance.Options.UseBackColor = True
        Me.PictureBox2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureBox2.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureBox2.Properties.ShowMenu = False
        Me.PictureBox2.Size = New System.Drawing.Size(332, 222)
        Me.PictureBox2.TabIndex = 176
        '
        'Label5
        '
        Me.Label5.Appearance.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(New Byte() {71, 105, 108, 108, 32, 83, 97, 110, 115}), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Appearance.Options.UseFont = True
        Me.Label5.Appearance.Options.UseTextOptions = True
        Me.Label5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Label5.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisWord
        Me.Label5.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Label5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label5.Location = New System.Drawing.Point(5, 270)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(332, 35)
        Me.Label5.TabIndex = 176
        Me.Label5.Text = "Su modpack está actualizado, puede entrar al juego o cerrar esta ventana."
        '
        'Label6
        '
        Me.Label6.Appearance.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(New Byte() {71, 105, 108, 108, 32, 83, 97, 110, 115}), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Appearance.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label6.Appearance.Options.UseFont = True
        Me.Label6.Appearance.Options.UseForeColor = True
        Me.Label6.Appearance.Options.UseTextOptions = True
        Me.Label6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Label6.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisWord
        Me.Label6.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Label6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label6.Location = New System.Drawing.Point(5, 234)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(332, 29)
        Me.Label6.TabIndex = 175
        Me.Label6.Text = "Modpack actualizado"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Label2
        '
        Me.Label2.Appearance.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(New Byte() {71, 105, 108, 108, 32, 83, 97, 110, 115, 32, 77, 84}), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Appearance.Options.UseFont = True
        Me.Label2.Appearance.Options.UseTextOptions = True
        Me.Label2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Label2.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisWord
        Me.Label2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Label2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label2.Location = New System.Drawing.Point(7, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(342, 27)
        Me.Label2.TabIndex = 173
        Me.Label2.Text = "Nombre Modpack"
        '
        'Label3
        '
        Me.Label3.Appearance.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(New Byte() {71, 105, 108, 108, 32, 83, 97, 110, 115}), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Appearance.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label3.Appearance.Options.UseFont = True
        Me.Label3.Appearance.Options.UseForeColor = True
        Me.Label3.Appearance.Options.UseTextOptions = True
        Me.Label3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Label3.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisWord
        Me.Label3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Label3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label3.Location = New System.Drawing.Point(7, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(342, 20)
        Me.Label3.TabIndex = 174
        Me.Label3.Text = "Versión:"
        '
        'PanelControl1
        '
        Me.PanelControl1.AppearanceCaption.Font = New System.Drawing.Font(System.Text.Encoding.UTF8.GetString(New Byte() {83, 101, 103, 111, 101, 32, 85, 73}), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelControl1.AppearanceCaption.Options.UseFont = True
        Me.PanelControl1.AppearanceCaption.Options.UseTextOptions = True
        Me.PanelControl1.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PanelControl1.Controls.Add(Me.XtraScrollableControl2)
        Me.PanelControl1.Location = New System.Drawing.Point(7, 68)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(342, 270)
        Me.PanelControl1.TabIndex = 175
        Me.PanelControl1.Text = "Cambios de Version:"
        '
        'FormUpdaterModpack
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(356, 387)
        Me.Controls.Add(Me.PanelCheck)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.iniciar11)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.DoubleBuffered = True
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormUpdaterModpack.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = Global.ImageResources.icono
        Me.IconOptions.LargeImage = Global.ImageResources.icono_grande
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormUpdaterModpack"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "2,200"
        Me.Text = "Actualizador Modpack"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl2.ResumeLayout(False)
        CType(Me.PanelCheck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCheck.ResumeLayout(False)
        CType(Me.PictureBox2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnStop As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnResume As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPause As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents TextBox1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents iniciar11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents PanelCheck As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelEstado As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelVel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBarControl1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents PictureBox2 As DevExpress.XtraEditors.PictureEdit
End Class
