<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormForgeWebModificar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormForgeWebModificar))
        Me.BotonInstalar = New DevExpress.XtraEditors.SimpleButton()
        Me.BackgroundLoad = New System.ComponentModel.BackgroundWorker()
        Me.GifColores = New DevExpress.XtraEditors.PictureEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.ProgressBarControl1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelTamaño = New DevExpress.XtraEditors.LabelControl()
        Me.LabelVel = New DevExpress.XtraEditors.LabelControl()
        Me.LabelEstado = New DevExpress.XtraEditors.LabelControl()
        Me.btnStop = New DevExpress.XtraEditors.SimpleButton()
        Me.btnResume = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPause = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ComboRelease = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CheckVanilla = New DevExpress.XtraEditors.CheckEdit()
        Me.ComboMC = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CheckForge = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckFabric = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckNeo = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckQuilt = New DevExpress.XtraEditors.CheckEdit()
        Me.BackgroundVanilla = New System.ComponentModel.BackgroundWorker()
        Me.BackInstallVanilla = New System.ComponentModel.BackgroundWorker()
        Me.BgFinalVanilla = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundForge = New System.ComponentModel.BackgroundWorker()
        Me.BackVersionesForge = New System.ComponentModel.BackgroundWorker()
        Me.BackInstallForge = New System.ComponentModel.BackgroundWorker()
        Me.BgFinalForge = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundFabric = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundNeo = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundQuilt = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundPlataformas = New System.ComponentModel.BackgroundWorker()
        CType(Me.GifColores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboRelease.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckVanilla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboMC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckForge.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckFabric.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckNeo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckQuilt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BotonInstalar
        '
        Me.BotonInstalar.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonInstalar.Appearance.Options.UseFont = True
        Me.BotonInstalar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonInstalar.Location = New System.Drawing.Point(132, 387)
        Me.BotonInstalar.Name = "BotonInstalar"
        Me.BotonInstalar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.BotonInstalar.Size = New System.Drawing.Size(164, 32)
        Me.BotonInstalar.TabIndex = 150
        Me.BotonInstalar.Text = "INSTALAR"
        '
        'BackgroundLoad
        '
        Me.BackgroundLoad.WorkerReportsProgress = True
        Me.BackgroundLoad.WorkerSupportsCancellation = True
        '
        'GifColores
        '
        Me.GifColores.EditValue = Global.ImageResources.QImmr_muRixKgP7a3JOH_700w_0o2
        Me.GifColores.Location = New System.Drawing.Point(-1, 1)
        Me.GifColores.Name = "GifColores"
        Me.GifColores.Properties.AllowFocused = False
        Me.GifColores.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GifColores.Properties.Appearance.Options.UseBackColor = True
        Me.GifColores.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GifColores.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.GifColores.Properties.ShowMenu = False
        Me.GifColores.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.GifColores.Size = New System.Drawing.Size(432, 6)
        Me.GifColores.TabIndex = 166
        Me.GifColores.Tag = ""
        Me.GifColores.Visible = False
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupControl2.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl2.CaptionLocation = DevExpress.Utils.Locations.Left
        Me.GroupControl2.Controls.Add(Me.GifColores)
        Me.GroupControl2.Controls.Add(Me.Panel1)
        Me.GroupControl2.Controls.Add(Me.LayoutControl1)
        Me.GroupControl2.Controls.Add(Me.ComboRelease)
        Me.GroupControl2.Controls.Add(Me.BotonInstalar)
        Me.GroupControl2.Controls.Add(Me.CheckVanilla)
        Me.GroupControl2.Controls.Add(Me.ComboMC)
        Me.GroupControl2.Controls.Add(Me.CheckForge)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Controls.Add(Me.CheckFabric)
        Me.GroupControl2.Controls.Add(Me.CheckNeo)
        Me.GroupControl2.Controls.Add(Me.CheckQuilt)
        Me.GroupControl2.Location = New System.Drawing.Point(-1, -1)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(430, 430)
        Me.GroupControl2.TabIndex = 180
        Me.GroupControl2.Tag = "nolang"
        Me.GroupControl2.Text = "MENÚ PRINCIPAL"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ProgressBarControl1)
        Me.Panel1.Controls.Add(Me.LabelTamaño)
        Me.Panel1.Controls.Add(Me.LabelVel)
        Me.Panel1.Controls.Add(Me.LabelEstado)
        Me.Panel1.Controls.Add(Me.btnStop)
        Me.Panel1.Controls.Add(Me.btnResume)
        Me.Panel1.Controls.Add(Me.btnPause)
        Me.Panel1.Location = New System.Drawing.Point(12, 77)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(406, 344)
        Me.Panel1.TabIndex = 184
        Me.Panel1.Tag = "nolang"
        Me.Panel1.Visible = False
        '
        'ProgressBarControl1
        '
        Me.ProgressBarControl1.Location = New System.Drawing.Point(61, 133)
        Me.ProgressBarControl1.Name = "ProgressBarControl1"
        Me.ProgressBarControl1.Size = New System.Drawing.Size(266, 26)
        Me.ProgressBarControl1.TabIndex = 170
        '
        'LabelTamaño
        '
        Me.LabelTamaño.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTamaño.Appearance.Options.UseFont = True
        Me.LabelTamaño.Appearance.Options.UseTextOptions = True
        Me.LabelTamaño.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelTamaño.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelTamaño.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelTamaño.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelTamaño.Location = New System.Drawing.Point(61, 113)
        Me.LabelTamaño.Name = "LabelTamaño"
        Me.LabelTamaño.Size = New System.Drawing.Size(266, 17)
        Me.LabelTamaño.TabIndex = 172
        Me.LabelTamaño.Text = "0/0"
        '
        'LabelVel
        '
        Me.LabelVel.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVel.Appearance.Options.UseFont = True
        Me.LabelVel.Appearance.Options.UseTextOptions = True
        Me.LabelVel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelVel.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelVel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelVel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelVel.Location = New System.Drawing.Point(61, 161)
        Me.LabelVel.Name = "LabelVel"
        Me.LabelVel.Size = New System.Drawing.Size(266, 38)
        Me.LabelVel.TabIndex = 171
        Me.LabelVel.Text = "{{Velocidad}}"
        '
        'LabelEstado
        '
        Me.LabelEstado.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEstado.Appearance.Options.UseFont = True
        Me.LabelEstado.Appearance.Options.UseTextOptions = True
        Me.LabelEstado.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelEstado.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelEstado.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelEstado.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelEstado.Location = New System.Drawing.Point(61, 49)
        Me.LabelEstado.Name = "LabelEstado"
        Me.LabelEstado.Size = New System.Drawing.Size(266, 45)
        Me.LabelEstado.TabIndex = 169
        Me.LabelEstado.Text = "{{Estado}}"
        '
        'btnStop
        '
        Me.btnStop.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.Appearance.Options.UseFont = True
        Me.btnStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStop.Location = New System.Drawing.Point(250, 248)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnStop.Size = New System.Drawing.Size(77, 30)
        Me.btnStop.TabIndex = 161
        Me.btnStop.Text = "CANCELAR"
        '
        'btnResume
        '
        Me.btnResume.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResume.Appearance.Options.UseFont = True
        Me.btnResume.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnResume.Location = New System.Drawing.Point(156, 248)
        Me.btnResume.Name = "btnResume"
        Me.btnResume.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnResume.Size = New System.Drawing.Size(77, 30)
        Me.btnResume.TabIndex = 160
        Me.btnResume.Text = "REANUDAR"
        '
        'btnPause
        '
        Me.btnPause.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPause.Appearance.Options.UseFont = True
        Me.btnPause.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPause.Location = New System.Drawing.Point(61, 248)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnPause.Size = New System.Drawing.Size(77, 30)
        Me.btnPause.TabIndex = 159
        Me.btnPause.Text = "PAUSAR"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Location = New System.Drawing.Point(21, 134)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(2401, 298, 650, 400)
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(388, 251)
        Me.LayoutControl1.TabIndex = 169
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(388, 243)
        Me.GridControl1.TabIndex = 183
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.ColumnPanelRowHeight = 24
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsSelection.ShowCheckBoxSelectorInPrintExport = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowColumnHeaders = False
        Me.GridView1.OptionsView.ShowErrorPanel = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.RowHeight = 28
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "ID"
        Me.GridColumn4.FieldName = Global.StringResolver.GetString(1216359659)
        Me.GridColumn4.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        Me.GridColumn4.Width = 42
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceCell.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn5.AppearanceCell.Options.UseFont = True
        Me.GridColumn5.Caption = "Versiones Disponibles"
        Me.GridColumn5.FieldName = Global.StringResolver.GetString(1216359673)
        Me.GridColumn5.MinWidth = 138
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 1
        Me.GridColumn5.Width = 233
        '
        'GridColumn6
        '
        Me.GridColumn6.AppearanceCell.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn6.AppearanceCell.Options.UseFont = True
        Me.GridColumn6.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn6.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn6.Caption = "GridColumn6"
        Me.GridColumn6.FieldName = Global.StringResolver.GetString(1216359671)
        Me.GridColumn6.Name = "GridColumn6"
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "GridColumn7"
        Me.GridColumn7.FieldName = Global.StringResolver.GetString(1216359429)
        Me.GridColumn7.Name = "GridColumn7"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.Root.Size = New System.Drawing.Size(388, 251)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(104, 28)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 8)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(388, 251)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'ComboRelease
        '
        Me.ComboRelease.EditValue = "Release"
        Me.ComboRelease.Enabled = False
        Me.ComboRelease.Location = New System.Drawing.Point(253, 97)
        Me.ComboRelease.Name = "ComboRelease"
        Me.ComboRelease.Properties.AllowFocused = False
        Me.ComboRelease.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboRelease.Properties.Appearance.Options.UseFont = True
        Me.ComboRelease.Properties.Appearance.Options.UseTextOptions = True
        Me.ComboRelease.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ComboRelease.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboRelease.Properties.AppearanceDropDown.Options.UseFont = True
        Me.ComboRelease.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboRelease.Properties.Items.AddRange(New Object() {"Release", "Beta", "Alpha"})
        Me.ComboRelease.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboRelease.Size = New System.Drawing.Size(100, 24)
        Me.ComboRelease.TabIndex = 183
        '
        'CheckVanilla
        '
        Me.CheckVanilla.Enabled = False
        Me.CheckVanilla.Location = New System.Drawing.Point(12, 36)
        Me.CheckVanilla.Name = "CheckVanilla"
        Me.CheckVanilla.Properties.AllowFocused = False
        Me.CheckVanilla.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckVanilla.Properties.Appearance.Options.UseFont = True
        Me.CheckVanilla.Properties.Caption = "Minecraft"
        Me.CheckVanilla.Properties.ContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CheckVanilla.Size = New System.Drawing.Size(79, 21)
        Me.CheckVanilla.TabIndex = 174
        '
        'ComboMC
        '
        Me.ComboMC.EditValue = ""
        Me.ComboMC.Enabled = False
        Me.ComboMC.Location = New System.Drawing.Point(77, 97)
        Me.ComboMC.Name = "ComboMC"
        Me.ComboMC.Properties.AllowFocused = False
        Me.ComboMC.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboMC.Properties.Appearance.Options.UseFont = True
        Me.ComboMC.Properties.Appearance.Options.UseTextOptions = True
        Me.ComboMC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ComboMC.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboMC.Properties.AppearanceDropDown.Options.UseFont = True
        Me.ComboMC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboMC.Properties.DropDownRows = 10
        Me.ComboMC.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboMC.Size = New System.Drawing.Size(170, 24)
        Me.ComboMC.TabIndex = 181
        '
        'CheckForge
        '
        Me.CheckForge.Enabled = False
        Me.CheckForge.Location = New System.Drawing.Point(176, 36)
        Me.CheckForge.Name = "CheckForge"
        Me.CheckForge.Properties.AllowFocused = False
        Me.CheckForge.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckForge.Properties.Appearance.Options.UseFont = True
        Me.CheckForge.Properties.Caption = "Forge"
        Me.CheckForge.Properties.ContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CheckForge.Size = New System.Drawing.Size(79, 21)
        Me.CheckForge.TabIndex = 178
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(77, 73)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(276, 22)
        Me.LabelControl1.TabIndex = 182
        Me.LabelControl1.Text = "Mas Plataformas:"
        '
        'CheckFabric
        '
        Me.CheckFabric.Enabled = False
        Me.CheckFabric.Location = New System.Drawing.Point(94, 36)
        Me.CheckFabric.Name = "CheckFabric"
        Me.CheckFabric.Properties.AllowFocused = False
        Me.CheckFabric.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckFabric.Properties.Appearance.Options.UseFont = True
        Me.CheckFabric.Properties.Caption = "Fabric"
        Me.CheckFabric.Properties.ContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CheckFabric.Size = New System.Drawing.Size(79, 21)
        Me.CheckFabric.TabIndex = 175
        '
        'CheckNeo
        '
        Me.CheckNeo.Enabled = False
        Me.CheckNeo.Location = New System.Drawing.Point(258, 36)
        Me.CheckNeo.Name = "CheckNeo"
        Me.CheckNeo.Properties.AllowFocused = False
        Me.CheckNeo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckNeo.Properties.Appearance.Options.UseFont = True
        Me.CheckNeo.Properties.Caption = "NeoForge"
        Me.CheckNeo.Properties.ContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CheckNeo.Size = New System.Drawing.Size(79, 21)
        Me.CheckNeo.TabIndex = 176
        '
        'CheckQuilt
        '
        Me.CheckQuilt.Enabled = False
        Me.CheckQuilt.Location = New System.Drawing.Point(340, 36)
        Me.CheckQuilt.Name = "CheckQuilt"
        Me.CheckQuilt.Properties.AllowFocused = False
        Me.CheckQuilt.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckQuilt.Properties.Appearance.Options.UseFont = True
        Me.CheckQuilt.Properties.Caption = "Quilt"
        Me.CheckQuilt.Properties.ContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CheckQuilt.Size = New System.Drawing.Size(79, 21)
        Me.CheckQuilt.TabIndex = 177
        '
        'BackgroundVanilla
        '
        Me.BackgroundVanilla.WorkerReportsProgress = True
        Me.BackgroundVanilla.WorkerSupportsCancellation = True
        '
        'BackInstallVanilla
        '
        Me.BackInstallVanilla.WorkerReportsProgress = True
        Me.BackInstallVanilla.WorkerSupportsCancellation = True
        '
        'BgFinalVanilla
        '
        Me.BgFinalVanilla.WorkerReportsProgress = True
        Me.BgFinalVanilla.WorkerSupportsCancellation = True
        '
        'BackgroundForge
        '
        Me.BackgroundForge.WorkerReportsProgress = True
        Me.BackgroundForge.WorkerSupportsCancellation = True
        '
        'BackVersionesForge
        '
        Me.BackVersionesForge.WorkerReportsProgress = True
        Me.BackVersionesForge.WorkerSupportsCancellation = True
        '
        'BackInstallForge
        '
        Me.BackInstallForge.WorkerReportsProgress = True
        Me.BackInstallForge.WorkerSupportsCancellation = True
        '
        'BgFinalForge
        '
        Me.BgFinalForge.WorkerReportsProgress = True
        Me.BgFinalForge.WorkerSupportsCancellation = True
        '
        'BackgroundFabric
        '
        Me.BackgroundFabric.WorkerReportsProgress = True
        Me.BackgroundFabric.WorkerSupportsCancellation = True
        '
        'BackgroundNeo
        '
        Me.BackgroundNeo.WorkerReportsProgress = True
        Me.BackgroundNeo.WorkerSupportsCancellation = True
        '
        'BackgroundQuilt
        '
        Me.BackgroundQuilt.WorkerReportsProgress = True
        Me.BackgroundQuilt.WorkerSupportsCancellation = True
        '
        'BackgroundPlataformas
        '
        Me.BackgroundPlataformas.WorkerReportsProgress = True
        Me.BackgroundPlataformas.WorkerSupportsCancellation = True
        '
        'FormForgeWebModificar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(428, 428)
        Me.Controls.Add(Me.GroupControl2)
        Me.DoubleBuffered = True
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormForgeWebModificar.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = Global.ImageResources.BotonCrearInstancia2
        Me.IconOptions.LargeImage = Global.ImageResources.BotonCrearInstancia3
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormForgeWebModificar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "nolang"
        Me.Text = "INSTALADOR DE VERSIONES"
        CType(Me.GifColores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboRelease.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckVanilla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboMC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckForge.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckFabric.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckNeo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckQuilt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BotonInstalar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BackgroundLoad As System.ComponentModel.BackgroundWorker
    Friend WithEvents GifColores As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckVanilla As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckForge As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckFabric As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckNeo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckQuilt As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ComboRelease As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboMC As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BackgroundVanilla As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackInstallVanilla As System.ComponentModel.BackgroundWorker
    Friend WithEvents BgFinalVanilla As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundForge As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackVersionesForge As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackInstallForge As System.ComponentModel.BackgroundWorker
    Friend WithEvents BgFinalForge As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundFabric As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundNeo As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundQuilt As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundPlataformas As System.ComponentModel.BackgroundWorker
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ProgressBarControl1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelTamaño As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelVel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelEstado As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnStop As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnResume As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPause As DevExpress.XtraEditors.SimpleButton
End Class
