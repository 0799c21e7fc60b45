Partial Class FormVanilla
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormVanilla))
        Me.ToolTip1 = New ToolTip(Me.components)
        Me.CrearNueva = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.OkCancelar = New DevExpress.XtraEditors.SimpleButton
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.btnPause = New DevExpress.XtraEditors.SimpleButton
        Me.btnResume = New DevExpress.XtraEditors.SimpleButton
        Me.btnStop = New DevExpress.XtraEditors.SimpleButton
        Me.LabelEstado = New DevExpress.XtraEditors.LabelControl
        Me.ProgressBarControl1 = New DevExpress.XtraEditors.ProgressBarControl
        Me.LabelVel = New DevExpress.XtraEditors.LabelControl
        Me.LabelTamaño = New DevExpress.XtraEditors.LabelControl
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.TabPane1 = New DevExpress.XtraBars.Navigation.TabPane
        Me.TabNavigationPage1 = New DevExpress.XtraBars.Navigation.TabNavigationPage
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.ComboRelease = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ComboMC = New DevExpress.XtraEditors.ComboBoxEdit
        Me.CheckVanilla = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.CheckForge = New DevExpress.XtraEditors.CheckEdit
        Me.CheckFabric = New DevExpress.XtraEditors.CheckEdit
        Me.CheckNeo = New DevExpress.XtraEditors.CheckEdit
        Me.CheckQuilt = New DevExpress.XtraEditors.CheckEdit
        Me.GifColores = New DevExpress.XtraEditors.PictureEdit
        Me.TextEditNombre = New DevExpress.XtraEditors.TextEdit
        Me.BotonIcono = New DevExpress.XtraEditors.PictureEdit
        Me.TabNavigationPage2 = New DevExpress.XtraBars.Navigation.TabNavigationPage
        Me.C_GifColores = New DevExpress.XtraEditors.PictureEdit
        Me.C_Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.ProgressBar1 = New DevExpress.XtraEditors.ProgressBarControl
        Me.C_OkCancelar = New DevExpress.XtraEditors.SimpleButton
        Me.C_CrearNueva = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.C_TextEditNombre = New DevExpress.XtraEditors.TextEdit
        Me.C_BotonRuta = New DevExpress.XtraEditors.SimpleButton
        Me.C_BotonIcono = New DevExpress.XtraEditors.PictureEdit
        Me.C_TextEditRuta = New DevExpress.XtraEditors.TextEdit
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.C_PictureEdit2 = New DevExpress.XtraEditors.PictureEdit
        Me.BackgroundLoad = New System.ComponentModel.BackgroundWorker
        Me.BackgroundPlataformas = New System.ComponentModel.BackgroundWorker
        Me.BackgroundVanilla = New System.ComponentModel.BackgroundWorker
        Me.BackgroundFabric = New System.ComponentModel.BackgroundWorker
        Me.BackgroundForge = New System.ComponentModel.BackgroundWorker
        Me.BackgroundNeo = New System.ComponentModel.BackgroundWorker
        Me.BackgroundQuilt = New System.ComponentModel.BackgroundWorker
        Me.BackInstallVanilla = New System.ComponentModel.BackgroundWorker
        Me.BackInstallForge = New System.ComponentModel.BackgroundWorker
        Me.BackVersionesForge = New System.ComponentModel.BackgroundWorker
        Me.BgFinalVanilla = New System.ComponentModel.BackgroundWorker
        Me.BgFinalForge = New System.ComponentModel.BackgroundWorker
        Me.BackBotonCrear = New System.ComponentModel.BackgroundWorker
        Me.BgCopiarCarpeta = New System.ComponentModel.BackgroundWorker
        Me.XtraFolderBrowserDialog1 = New DevExpress.XtraEditors.XtraFolderBrowserDialog(Me.components)
        CType(Me.LayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControl1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarControl1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.TabPane1, ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPane1.SuspendLayout()
        Me.TabNavigationPage1.SuspendLayout()
        CType(Me.GroupControl1, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.ComboRelease.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboMC.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckVanilla.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckForge.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckFabric.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckNeo.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckQuilt.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GifColores.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditNombre.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BotonIcono.Properties, ComponentModel.ISupportInitialize).BeginInit()
        Me.TabNavigationPage2.SuspendLayout()
        CType(Me.C_GifColores.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C_Panel1, ComponentModel.ISupportInitialize).BeginInit()
        Me.C_Panel1.SuspendLayout()
        CType(Me.ProgressBar1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C_TextEditNombre.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C_BotonIcono.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C_TextEditRuta.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.C_PictureEdit2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CrearNueva
        '
        Me.CrearNueva.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CrearNueva.Appearance.Options.UseFont = True
        Me.CrearNueva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CrearNueva.Enabled = False
        Me.CrearNueva.Location = New System.Drawing.Point(15, 217)
        Me.CrearNueva.Name = "CrearNueva"
        Me.CrearNueva.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.CrearNueva.Size = New System.Drawing.Size(164, 32)
        Me.CrearNueva.StyleController = Me.LayoutControl1
        Me.CrearNueva.TabIndex = 157
        Me.CrearNueva.Text = "Install+"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.OkCancelar)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.CrearNueva)
        Me.LayoutControl1.Location = New System.Drawing.Point(21, 133)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(2401, 298, 650, 400)
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(388, 251)
        Me.LayoutControl1.TabIndex = 169
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'OkCancelar
        '
        Me.OkCancelar.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OkCancelar.Appearance.Options.UseFont = True
        Me.OkCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OkCancelar.Enabled = False
        Me.OkCancelar.Location = New System.Drawing.Point(209, 217)
        Me.OkCancelar.Name = "OkCancelar"
        Me.OkCancelar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.OkCancelar.Size = New System.Drawing.Size(164, 32)
        Me.OkCancelar.StyleController = Me.LayoutControl1
        Me.OkCancelar.TabIndex = 182
        Me.OkCancelar.Text = "Cancel"
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(388, 207)
        Me.GridControl1.TabIndex = 183
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.ColumnPanelRowHeight = 24
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4})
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
        'GridColumn1
        '
        Me.GridColumn1.Caption = "MOD"
        Me.GridColumn1.FieldName = Global.StringResolver.GetString(1216359659)
        Me.GridColumn1.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 42
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn2.AppearanceCell.Options.UseFont = True
        Me.GridColumn2.Caption = "NAME"
        Me.GridColumn2.FieldName = Global.StringResolver.GetString(1216359673)
        Me.GridColumn2.MinWidth = 138
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 233
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn3.AppearanceCell.Options.UseFont = True
        Me.GridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.Caption = "RELEASE"
        Me.GridColumn3.FieldName = Global.StringResolver.GetString(1216359671)
        Me.GridColumn3.Name = "GridColumn3"
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "URL"
        Me.GridColumn4.FieldName = Global.StringResolver.GetString(1216359429)
        Me.GridColumn4.Name = "GridColumn4"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3})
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
        Me.LayoutControlItem1.Size = New System.Drawing.Size(388, 215)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.CrearNueva
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 215)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(140, 34)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(194, 36)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.OkCancelar
        Me.LayoutControlItem3.Location = New System.Drawing.Point(194, 215)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(140, 34)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(194, 36)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'btnPause
        '
        Me.btnPause.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPause.Appearance.Options.UseFont = True
        Me.btnPause.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPause.Location = New System.Drawing.Point(61, 229)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnPause.Size = New System.Drawing.Size(77, 30)
        Me.btnPause.TabIndex = 159
        Me.btnPause.Text = "Pausar"
        '
        'btnResume
        '
        Me.btnResume.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResume.Appearance.Options.UseFont = True
        Me.btnResume.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnResume.Location = New System.Drawing.Point(156, 229)
        Me.btnResume.Name = "btnResume"
        Me.btnResume.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnResume.Size = New System.Drawing.Size(77, 30)
        Me.btnResume.TabIndex = 160
        Me.btnResume.Text = "Reanudar"
        '
        'btnStop
        '
        Me.btnStop.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.Appearance.Options.UseFont = True
        Me.btnStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStop.Location = New System.Drawing.Point(250, 229)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnStop.Size = New System.Drawing.Size(77, 30)
        Me.btnStop.TabIndex = 161
        Me.btnStop.Text = "Cancel"
        '
        'LabelEstado
        '
        Me.LabelEstado.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEstado.Appearance.Options.UseFont = True
        Me.LabelEstado.Appearance.Options.UseTextOptions = True
        Me.LabelEstado.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelEstado.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelEstado.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelEstado.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelEstado.Location = New System.Drawing.Point(61, 39)
        Me.LabelEstado.Name = "LabelEstado"
        Me.LabelEstado.Size = New System.Drawing.Size(266, 45)
        Me.LabelEstado.TabIndex = 169
        Me.LabelEstado.Text = "Iniciando proceso..."
        '
        'ProgressBarControl1
        '
        Me.ProgressBarControl1.Location = New System.Drawing.Point(61, 123)
        Me.ProgressBarControl1.Name = "ProgressBarControl1"
        Me.ProgressBarControl1.Size = New System.Drawing.Size(266, 26)
        Me.ProgressBarControl1.TabIndex = 170
        '
        'LabelVel
        '
        Me.LabelVel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVel.Appearance.Options.UseFont = True
        Me.LabelVel.Appearance.Options.UseTextOptions = True
        Me.LabelVel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelVel.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelVel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelVel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelVel.Location = New System.Drawing.Point(61, 151)
        Me.LabelVel.Name = "LabelVel"
        Me.LabelVel.Size = New System.Drawing.Size(266, 38)
        Me.LabelVel.TabIndex = 171
        Me.LabelVel.Text = "Velocidad de Descarga:"
        '
        'LabelTamaño
        '
        Me.LabelTamaño.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTamaño.Appearance.Options.UseFont = True
        Me.LabelTamaño.Appearance.Options.UseTextOptions = True
        Me.LabelTamaño.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelTamaño.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelTamaño.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelTamaño.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelTamaño.Location = New System.Drawing.Point(61, 103)
        Me.LabelTamaño.Name = "LabelTamaño"
        Me.LabelTamaño.Size = New System.Drawing.Size(266, 17)
        Me.LabelTamaño.TabIndex = 172
        Me.LabelTamaño.Text = "0.00 V0.00 B de V0.00 B"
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
        Me.Panel1.Location = New System.Drawing.Point(12, 78)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(406, 307)
        Me.Panel1.TabIndex = 5
        Me.Panel1.Tag = "Veanilla"
        Me.Panel1.Visible = False
        '
        'TabPane1
        '
        Me.TabPane1.AppearanceButton.Hovered.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.TabPane1.AppearanceButton.Hovered.Options.UseFont = True
        Me.TabPane1.AppearanceButton.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPane1.AppearanceButton.Normal.Options.UseFont = True
        Me.TabPane1.AppearanceButton.Pressed.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.TabPane1.AppearanceButton.Pressed.Options.UseFont = True
        Me.TabPane1.Controls.Add(Me.TabNavigationPage1)
        Me.TabPane1.Controls.Add(Me.TabNavigationPage2)
        Me.TabPane1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane1.Location = New System.Drawing.Point(0, 0)
        Me.TabPane1.Name = "TabPane1"
        Me.TabPane1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabNavigationPage1, Me.TabNavigationPage2})
        Me.TabPane1.RegularSize = New System.Drawing.Size(428, 591)
        Me.TabPane1.SelectedPage = Me.TabNavigationPage1
        Me.TabPane1.Size = New System.Drawing.Size(428, 591)
        Me.TabPane1.TabAlignment = DevExpress.XtraEditors.Alignment.Center
        Me.TabPane1.TabIndex = 168
        Me.TabPane1.Text = "TabPane1"
        '
        'TabNavigationPage1
        '
        Me.TabNavigationPage1.Caption = "VANILLA"
        Me.TabNavigationPage1.Controls.Add(Me.GroupControl1)
        Me.TabNavigationPage1.Controls.Add(Me.GifColores)
        Me.TabNavigationPage1.Controls.Add(Me.TextEditNombre)
        Me.TabNavigationPage1.Controls.Add(Me.BotonIcono)
        Me.TabNavigationPage1.Name = "TabNavigationPage1"
        Me.TabNavigationPage1.Size = New System.Drawing.Size(428, 555)
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupControl1.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl1.CaptionLocation = DevExpress.Utils.Locations.Right
        Me.GroupControl1.Controls.Add(Me.Panel1)
        Me.GroupControl1.Controls.Add(Me.ComboRelease)
        Me.GroupControl1.Controls.Add(Me.ComboMC)
        Me.GroupControl1.Controls.Add(Me.LayoutControl1)
        Me.GroupControl1.Controls.Add(Me.CheckVanilla)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.CheckForge)
        Me.GroupControl1.Controls.Add(Me.CheckFabric)
        Me.GroupControl1.Controls.Add(Me.CheckNeo)
        Me.GroupControl1.Controls.Add(Me.CheckQuilt)
        Me.GroupControl1.Location = New System.Drawing.Point(-1, 161)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(430, 395)
        Me.GroupControl1.TabIndex = 179
        Me.GroupControl1.Tag = "comboNombre"
        Me.GroupControl1.Text = "MC_VERSION"
        '
        'ComboRelease
        '
        Me.ComboRelease.EditValue = "Stable"
        Me.ComboRelease.Enabled = False
        Me.ComboRelease.Location = New System.Drawing.Point(253, 97)
        Me.ComboRelease.Name = "ComboRelease"
        Me.ComboRelease.Properties.AllowFocused = False
        Me.ComboRelease.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboRelease.Properties.Appearance.Options.UseFont = True
        Me.ComboRelease.Properties.Appearance.Options.UseTextOptions = True
        Me.ComboRelease.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ComboRelease.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboRelease.Properties.AppearanceDropDown.Options.UseFont = True
        Me.ComboRelease.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboRelease.Properties.Items.AddRange(New Object() {"Stable", "Snapshot", "All Versions"})
        Me.ComboRelease.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboRelease.Size = New System.Drawing.Size(100, 24)
        Me.ComboRelease.TabIndex = 180
        '
        'ComboMC
        '
        Me.ComboMC.EditValue = ""
        Me.ComboMC.Enabled = False
        Me.ComboMC.Location = New System.Drawing.Point(77, 97)
        Me.ComboMC.Name = "ComboMC"
        Me.ComboMC.Properties.AllowFocused = False
        Me.ComboMC.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboMC.Properties.Appearance.Options.UseFont = True
        Me.ComboMC.Properties.Appearance.Options.UseTextOptions = True
        Me.ComboMC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ComboMC.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboMC.Properties.AppearanceDropDown.Options.UseFont = True
        Me.ComboMC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboMC.Properties.DropDownRows = 10
        Me.ComboMC.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboMC.Size = New System.Drawing.Size(170, 24)
        Me.ComboMC.TabIndex = 169
        '
        'CheckVanilla
        '
        Me.CheckVanilla.Enabled = False
        Me.CheckVanilla.Location = New System.Drawing.Point(12, 38)
        Me.CheckVanilla.Name = "CheckVanilla"
        Me.CheckVanilla.Properties.AllowFocused = False
        Me.CheckVanilla.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckVanilla.Properties.Appearance.Options.UseFont = True
        Me.CheckVanilla.Properties.Caption = "Vanilla"
        Me.CheckVanilla.Properties.ContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CheckVanilla.Size = New System.Drawing.Size(79, 21)
        Me.CheckVanilla.TabIndex = 174
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl4.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl4.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(77, 73)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(276, 22)
        Me.LabelControl4.TabIndex = 179
        Me.LabelControl4.Text = "IMPORTANTE"
        '
        'CheckForge
        '
        Me.CheckForge.Enabled = False
        Me.CheckForge.Location = New System.Drawing.Point(176, 38)
        Me.CheckForge.Name = "CheckForge"
        Me.CheckForge.Properties.AllowFocused = False
        Me.CheckForge.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckForge.Properties.Appearance.Options.UseFont = True
        Me.CheckForge.Properties.Caption = "Forge"
        Me.CheckForge.Properties.ContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CheckForge.Size = New System.Drawing.Size(79, 21)
        Me.CheckForge.TabIndex = 178
        '
        'CheckFabric
        '
        Me.CheckFabric.Enabled = False
        Me.CheckFabric.Location = New System.Drawing.Point(94, 38)
        Me.CheckFabric.Name = "CheckFabric"
        Me.CheckFabric.Properties.AllowFocused = False
        Me.CheckFabric.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckFabric.Properties.Appearance.Options.UseFont = True
        Me.CheckFabric.Properties.Caption = "Fabric"
        Me.CheckFabric.Properties.ContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CheckFabric.Size = New System.Drawing.Size(79, 21)
        Me.CheckFabric.TabIndex = 175
        '
        'CheckNeo
        '
        Me.CheckNeo.Enabled = False
        Me.CheckNeo.Location = New System.Drawing.Point(258, 38)
        Me.CheckNeo.Name = "CheckNeo"
        Me.CheckNeo.Properties.AllowFocused = False
        Me.CheckNeo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckNeo.Properties.Appearance.Options.UseFont = True
        Me.CheckNeo.Properties.Caption = "NeoForge"
        Me.CheckNeo.Properties.ContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CheckNeo.Size = New System.Drawing.Size(79, 21)
        Me.CheckNeo.TabIndex = 176
        '
        'CheckQuilt
        '
        Me.CheckQuilt.Enabled = False
        Me.CheckQuilt.Location = New System.Drawing.Point(340, 38)
        Me.CheckQuilt.Name = "CheckQuilt"
        Me.CheckQuilt.Properties.AllowFocused = False
        Me.CheckQuilt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckQuilt.Properties.Appearance.Options.UseFont = True
        Me.CheckQuilt.Properties.Caption = "Quilt"
        Me.CheckQuilt.Properties.ContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CheckQuilt.Size = New System.Drawing.Size(79, 21)
        Me.CheckQuilt.TabIndex = 177
        '
        'GifColores
        '
        Me.GifColores.EditValue = ImageResources.GifColoresDark
        Me.GifColores.Location = New System.Drawing.Point(-2, 0)
        Me.GifColores.Name = "GifColores"
        Me.GifColores.Properties.AllowFocused = False
        Me.GifColores.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GifColores.Properties.Appearance.Options.UseBackColor = True
        Me.GifColores.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GifColores.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.GifColores.Properties.ShowMenu = False
        Me.GifColores.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.GifColores.Size = New System.Drawing.Size(431, 10)
        Me.GifColores.TabIndex = 166
        Me.GifColores.Tag = ""
        Me.GifColores.Visible = False
        '
        'TextEditNombre
        '
        Me.TextEditNombre.EditValue = "My Instance 1"
        Me.TextEditNombre.Location = New System.Drawing.Point(76, 105)
        Me.TextEditNombre.Name = "TextEditNombre"
        Me.TextEditNombre.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEditNombre.Properties.Appearance.Options.UseFont = True
        Me.TextEditNombre.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEditNombre.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEditNombre.Size = New System.Drawing.Size(276, 24)
        Me.TextEditNombre.TabIndex = 160
        '
        'BotonIcono
        '
        Me.BotonIcono.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonIcono.EditValue = ImageResources.VanillaNv
        Me.BotonIcono.Location = New System.Drawing.Point(182, 20)
        Me.BotonIcono.Name = "BotonIcono"
        Me.BotonIcono.Properties.AllowFocused = False
        Me.BotonIcono.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BotonIcono.Properties.Appearance.Options.UseBackColor = True
        Me.BotonIcono.Properties.Padding = New Padding(2)
        Me.BotonIcono.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.BotonIcono.Properties.ShowMenu = False
        Me.BotonIcono.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.BotonIcono.Size = New System.Drawing.Size(64, 64)
        Me.BotonIcono.TabIndex = 2
        Me.BotonIcono.Tag = ""
        '
        'TabNavigationPage2
        '
        Me.TabNavigationPage2.Caption = "IMPORT"
        Me.TabNavigationPage2.Controls.Add(Me.C_GifColores)
        Me.TabNavigationPage2.Controls.Add(Me.C_Panel1)
        Me.TabNavigationPage2.Controls.Add(Me.C_OkCancelar)
        Me.TabNavigationPage2.Controls.Add(Me.C_CrearNueva)
        Me.TabNavigationPage2.Controls.Add(Me.LabelControl2)
        Me.TabNavigationPage2.Controls.Add(Me.C_TextEditNombre)
        Me.TabNavigationPage2.Controls.Add(Me.C_BotonRuta)
        Me.TabNavigationPage2.Controls.Add(Me.C_BotonIcono)
        Me.TabNavigationPage2.Controls.Add(Me.C_TextEditRuta)
        Me.TabNavigationPage2.Controls.Add(Me.GroupControl2)
        Me.TabNavigationPage2.Name = "TabNavigationPage2"
        Me.TabNavigationPage2.Size = New System.Drawing.Size(428, 555)
        '
        'C_GifColores
        '
        Me.C_GifColores.EditValue = ImageResources.GifColoresDark
        Me.C_GifColores.Location = New System.Drawing.Point(-2, 0)
        Me.C_GifColores.Name = "C_GifColores"
        Me.C_GifColores.Properties.AllowFocused = False
        Me.C_GifColores.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.C_GifColores.Properties.Appearance.Options.UseBackColor = True
        Me.C_GifColores.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.C_GifColores.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.C_GifColores.Properties.ShowMenu = False
        Me.C_GifColores.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.C_GifColores.Size = New System.Drawing.Size(431, 10)
        Me.C_GifColores.TabIndex = 184
        Me.C_GifColores.Tag = ""
        Me.C_GifColores.Visible = False
        '
        'C_Panel1
        '
        Me.C_Panel1.Controls.Add(Me.LabelControl1)
        Me.C_Panel1.Controls.Add(Me.ProgressBar1)
        Me.C_Panel1.Location = New System.Drawing.Point(14, 154)
        Me.C_Panel1.Name = "C_Panel1"
        Me.C_Panel1.Size = New System.Drawing.Size(400, 316)
        Me.C_Panel1.TabIndex = 9
        Me.C_Panel1.Tag = "vanillaC"
        Me.C_Panel1.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(62, 61)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(276, 38)
        Me.LabelControl1.TabIndex = 161
        Me.LabelControl1.Text = "Creando Instancia. Por Favor espere."
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(62, 105)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(276, 26)
        Me.ProgressBar1.TabIndex = 4
        '
        'C_OkCancelar
        '
        Me.C_OkCancelar.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_OkCancelar.Appearance.Options.UseFont = True
        Me.C_OkCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.C_OkCancelar.Enabled = False
        Me.C_OkCancelar.Location = New System.Drawing.Point(229, 496)
        Me.C_OkCancelar.Name = "C_OkCancelar"
        Me.C_OkCancelar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.C_OkCancelar.Size = New System.Drawing.Size(164, 32)
        Me.C_OkCancelar.StyleController = Me.LayoutControl1
        Me.C_OkCancelar.TabIndex = 183
        Me.C_OkCancelar.Tag = ""
        Me.C_OkCancelar.Text = "Cancel"
        '
        'C_CrearNueva
        '
        Me.C_CrearNueva.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_CrearNueva.Appearance.Options.UseFont = True
        Me.C_CrearNueva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.C_CrearNueva.Enabled = False
        Me.C_CrearNueva.Location = New System.Drawing.Point(35, 496)
        Me.C_CrearNueva.Name = "C_CrearNueva"
        Me.C_CrearNueva.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.C_CrearNueva.Size = New System.Drawing.Size(164, 32)
        Me.C_CrearNueva.StyleController = Me.LayoutControl1
        Me.C_CrearNueva.TabIndex = 181
        Me.C_CrearNueva.Tag = ""
        Me.C_CrearNueva.Text = "Install+"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(22, 405)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(276, 22)
        Me.LabelControl2.TabIndex = 180
        Me.LabelControl2.Text = "DIRECTORIO"
        '
        'C_TextEditNombre
        '
        Me.C_TextEditNombre.EditValue = "My Instance 1"
        Me.C_TextEditNombre.Location = New System.Drawing.Point(76, 105)
        Me.C_TextEditNombre.Name = "C_TextEditNombre"
        Me.C_TextEditNombre.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_TextEditNombre.Properties.Appearance.Options.UseFont = True
        Me.C_TextEditNombre.Properties.Appearance.Options.UseTextOptions = True
        Me.C_TextEditNombre.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.C_TextEditNombre.Size = New System.Drawing.Size(276, 24)
        Me.C_TextEditNombre.TabIndex = 161
        '
        'C_BotonRuta
        '
        Me.C_BotonRuta.Appearance.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_BotonRuta.Appearance.Options.UseFont = True
        Me.C_BotonRuta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.C_BotonRuta.Location = New System.Drawing.Point(355, 433)
        Me.C_BotonRuta.Margin = New Padding(0)
        Me.C_BotonRuta.Name = "C_BotonRuta"
        Me.C_BotonRuta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.C_BotonRuta.Size = New System.Drawing.Size(53, 22)
        Me.C_BotonRuta.TabIndex = 160
        Me.C_BotonRuta.Text = "Path"
        '
        'C_BotonIcono
        '
        Me.C_BotonIcono.Cursor = System.Windows.Forms.Cursors.Hand
        Me.C_BotonIcono.EditValue = ImageResources.VanillaNv
        Me.C_BotonIcono.Location = New System.Drawing.Point(182, 20)
        Me.C_BotonIcono.Name = "C_BotonIcono"
        Me.C_BotonIcono.Properties.AllowFocused = False
        Me.C_BotonIcono.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.C_BotonIcono.Properties.Appearance.Options.UseBackColor = True
        Me.C_BotonIcono.Properties.Padding = New Padding(2)
        Me.C_BotonIcono.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.C_BotonIcono.Properties.ShowMenu = False
        Me.C_BotonIcono.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.C_BotonIcono.Size = New System.Drawing.Size(64, 64)
        Me.C_BotonIcono.TabIndex = 7
        Me.C_BotonIcono.Tag = ""
        '
        'C_TextEditRuta
        '
        Me.C_TextEditRuta.EditValue = "PATH FOLDER..."
        Me.C_TextEditRuta.Location = New System.Drawing.Point(20, 433)
        Me.C_TextEditRuta.Name = "C_TextEditRuta"
        Me.C_TextEditRuta.Properties.AllowFocused = False
        Me.C_TextEditRuta.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_TextEditRuta.Properties.Appearance.Options.UseFont = True
        Me.C_TextEditRuta.Properties.Appearance.Options.UseTextOptions = True
        Me.C_TextEditRuta.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisPath
        Me.C_TextEditRuta.Properties.ReadOnly = True
        Me.C_TextEditRuta.Properties.UseReadOnlyAppearance = False
        Me.C_TextEditRuta.Size = New System.Drawing.Size(332, 22)
        Me.C_TextEditRuta.TabIndex = 3
        '
        'GroupControl2
        '
        Me.GroupControl2.AllowDrop = True
        Me.GroupControl2.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupControl2.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl2.ContentImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.GroupControl2.Controls.Add(Me.C_PictureEdit2)
        Me.GroupControl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.GroupControl2.Location = New System.Drawing.Point(14, 154)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.ShowCaption = False
        Me.GroupControl2.Size = New System.Drawing.Size(400, 240)
        Me.GroupControl2.TabIndex = 10
        '
        'C_PictureEdit2
        '
        Me.C_PictureEdit2.AllowDrop = True
        Me.C_PictureEdit2.Cursor = System.Windows.Forms.Cursors.Default
        Me.C_PictureEdit2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C_PictureEdit2.EditValue = ImageResources.FolderGifColores
        Me.C_PictureEdit2.Location = New System.Drawing.Point(2, 2)
        Me.C_PictureEdit2.Margin = New Padding(0)
        Me.C_PictureEdit2.Name = "C_PictureEdit2"
        Me.C_PictureEdit2.Properties.AllowFocused = False
        Me.C_PictureEdit2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.C_PictureEdit2.Properties.Appearance.Options.UseBackColor = True
        Me.C_PictureEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.C_PictureEdit2.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.C_PictureEdit2.Properties.ShowMenu = False
        Me.C_PictureEdit2.Size = New System.Drawing.Size(396, 236)
        Me.C_PictureEdit2.TabIndex = 161
        Me.C_PictureEdit2.Tag = ""
        '
        'BackgroundLoad
        '
        Me.BackgroundLoad.WorkerReportsProgress = True
        Me.BackgroundLoad.WorkerSupportsCancellation = True
        '
        'BackgroundPlataformas
        '
        Me.BackgroundPlataformas.WorkerReportsProgress = True
        Me.BackgroundPlataformas.WorkerSupportsCancellation = True
        '
        'BackgroundVanilla
        '
        Me.BackgroundVanilla.WorkerReportsProgress = True
        Me.BackgroundVanilla.WorkerSupportsCancellation = True
        '
        'BackgroundFabric
        '
        Me.BackgroundFabric.WorkerReportsProgress = True
        Me.BackgroundFabric.WorkerSupportsCancellation = True
        '
        'BackgroundForge
        '
        Me.BackgroundForge.WorkerReportsProgress = True
        Me.BackgroundForge.WorkerSupportsCancellation = True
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
        'BackInstallVanilla
        '
        Me.BackInstallVanilla.WorkerReportsProgress = True
        Me.BackInstallVanilla.WorkerSupportsCancellation = True
        '
        'BackInstallForge
        '
        Me.BackInstallForge.WorkerReportsProgress = True
        Me.BackInstallForge.WorkerSupportsCancellation = True
        '
        'BackVersionesForge
        '
        Me.BackVersionesForge.WorkerReportsProgress = True
        Me.BackVersionesForge.WorkerSupportsCancellation = True
        '
        'BgFinalVanilla
        '
        Me.BgFinalVanilla.WorkerReportsProgress = True
        Me.BgFinalVanilla.WorkerSupportsCancellation = True
        '
        'BgFinalForge
        '
        Me.BgFinalForge.WorkerReportsProgress = True
        Me.BgFinalForge.WorkerSupportsCancellation = True
        '
        'BackBotonCrear
        '
        Me.BackBotonCrear.WorkerReportsProgress = True
        Me.BackBotonCrear.WorkerSupportsCancellation = True
        '
        'BgCopiarCarpeta
        '
        Me.BgCopiarCarpeta.WorkerReportsProgress = True
        Me.BgCopiarCarpeta.WorkerSupportsCancellation = True
        '
        'XtraFolderBrowserDialog1
        '
        Me.XtraFolderBrowserDialog1.SelectedPath = ""
        Me.XtraFolderBrowserDialog1.ShowNewFolderButton = False
        '
        'FormVanilla
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(428, 591)
        Me.Controls.Add(Me.TabPane1)
        Me.DoubleBuffered = True
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormVanilla.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = ImageResources.MMC2
        Me.IconOptions.LargeImage = ImageResources.MMC256
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormVanilla"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "FormVanilla"
        Me.Text = "Install Minecraft Versions"
        CType(Me.LayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarControl1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.TabPane1, ComponentModel.ISupportInitialize).EndInit()
        Me.TabPane1.ResumeLayout(False)
        Me.TabNavigationPage1.ResumeLayout(False)
        CType(Me.GroupControl1, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.ComboRelease.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboMC.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckVanilla.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckForge.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckFabric.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckNeo.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckQuilt.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GifColores.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditNombre.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BotonIcono.Properties, ComponentModel.ISupportInitialize).EndInit()
        Me.TabNavigationPage2.ResumeLayout(False)
        CType(Me.C_GifColores.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C_Panel1, ComponentModel.ISupportInitialize).EndInit()
        Me.C_Panel1.ResumeLayout(False)
        CType(Me.ProgressBar1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C_TextEditNombre.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C_BotonIcono.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C_TextEditRuta.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.C_PictureEdit2.Properties, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
