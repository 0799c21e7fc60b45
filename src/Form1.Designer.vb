Partial Class Form1
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController(Me.components)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.ToolStripSplitButton1 = New DevExpress.XtraBars.BarButtonItem()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BotonAddCrear = New DevExpress.XtraBars.BarButtonItem()
        Me.BotonAddCurse = New DevExpress.XtraBars.BarButtonItem()
        Me.BotonAddModpack = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolStripButton1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BarButtonVistaCuadricula = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.ContextBloquear = New DevExpress.XtraBars.BarToggleSwitchItem()
        Me.ToolStripButton4 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolStripButton5 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolStripButton8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolStripButton6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarTemas = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonPalette = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolStripButton7 = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.ToolStripStatusLabel1 = New DevExpress.XtraBars.BarStaticItem()
        Me.ToolStripStatusLabel2 = New DevExpress.XtraBars.BarStaticItem()
        Me.ToolStripStatusLabel4 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.BarStaticFecha = New DevExpress.XtraBars.BarStaticItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.ContextTitulo = New DevExpress.XtraBars.BarHeaderItem()
        Me.ContextPlay = New DevExpress.XtraBars.BarButtonItem()
        Me.ContextUbicacion = New DevExpress.XtraBars.BarButtonItem()
        Me.ContextAgregar = New DevExpress.XtraBars.BarButtonItem()
        Me.ContextBorrar = New DevExpress.XtraBars.BarButtonItem()
        Me.ContextPlay2 = New DevExpress.XtraBars.BarSubItem()
        Me.LauncherN = New DevExpress.XtraBars.BarButtonItem()
        Me.LauncherSKexe = New DevExpress.XtraBars.BarButtonItem()
        Me.LauncherSKjar = New DevExpress.XtraBars.BarButtonItem()
        Me.LauncherTitan = New DevExpress.XtraBars.BarButtonItem()
        Me.LauncherCustom = New DevExpress.XtraBars.BarButtonItem()
        Me.ContextAddCarpeta = New DevExpress.XtraBars.BarButtonItem()
        Me.ContextAddModpacks = New DevExpress.XtraBars.BarButtonItem()
        Me.LauncherVexe = New DevExpress.XtraBars.BarButtonItem()
        Me.LauncherVjar = New DevExpress.XtraBars.BarButtonItem()
        Me.ContextAddCurse = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemLineSpacing1 = New DevExpress.XtraRichEdit.Design.RepositoryItemLineSpacing()
        Me.RepositoryItemBorderLineStyle1 = New DevExpress.XtraRichEdit.Forms.Design.RepositoryItemBorderLineStyle()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.PopupMenu4 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PictureDeluxe = New DevExpress.XtraEditors.PictureEdit()
        Me.borrar11 = New DevExpress.XtraEditors.SimpleButton()
        Me.ubicacion11 = New DevExpress.XtraEditors.SimpleButton()
        Me.mapas11 = New DevExpress.XtraEditors.SimpleButton()
        Me.editarmods11 = New DevExpress.XtraEditors.SimpleButton()
        Me.icono11 = New DevExpress.XtraEditors.SimpleButton()
        Me.iniciar11 = New DevExpress.XtraEditors.SimpleButton()
        Me.renombrar11 = New DevExpress.XtraEditors.SimpleButton()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker4 = New System.ComponentModel.BackgroundWorker()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.SeleccionNombre = New DevExpress.XtraEditors.LabelControl()
        Me.SeleccionImagen = New DevExpress.XtraEditors.PictureEdit()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundPlay = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundLoad = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundVista = New System.ComponentModel.BackgroundWorker()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BackgroundLauncherJson = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundLauncherJson2 = New System.ComponentModel.BackgroundWorker()
        Me.PopupMenu3 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BackgroundPreInicio = New System.ComponentModel.BackgroundWorker()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BackgroundPreInicioSecundario = New System.ComponentModel.BackgroundWorker()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLineSpacing1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemBorderLineStyle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureDeluxe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.SeleccionImagen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.PropertiesBar.AllowLinkLighting = False
        Me.BarAndDockingController1.PropertiesBar.DefaultGlyphSize = New System.Drawing.Size(22, 22)
        '
        'BarManager1
        '
        Me.BarManager1.AllowCustomization = False
        Me.BarManager1.AllowMoveBarOnToolbar = False
        Me.BarManager1.AllowQuickCustomization = False
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2, Me.Bar3})
        Me.BarManager1.Controller = Me.BarAndDockingController1
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToolStripSplitButton1, Me.ToolStripButton1, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripButton8, Me.ToolStripButton6, Me.ToolStripButton7, Me.BotonAddCrear, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel4, Me.BarEditItem1, Me.BarStaticItem2, Me.BarButtonItem2, Me.BotonAddModpack, Me.BarButtonItem4, Me.BarStaticFecha, Me.BarButtonVistaCuadricula, Me.BarButtonPalette, Me.BarTemas, Me.ContextTitulo, Me.ContextPlay, Me.ContextUbicacion, Me.ContextAgregar, Me.ContextBorrar, Me.ContextPlay2, Me.ContextAddCarpeta, Me.ContextAddModpacks, Me.LauncherN, Me.LauncherVexe, Me.LauncherVjar, Me.LauncherSKexe, Me.LauncherSKjar, Me.LauncherTitan, Me.LauncherCustom, Me.ContextBloquear, Me.BarSubItem2, Me.BotonAddCurse, Me.ContextAddCurse})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 86
        Me.BarManager1.OptionsStubGlyphs.Font = Nothing
        Me.BarManager1.OptionsStubGlyphs.UseFont = True
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLineSpacing1, Me.RepositoryItemBorderLineStyle1, Me.RepositoryItemSpinEdit1, Me.RepositoryItemProgressBar1, Me.RepositoryItemImageComboBox1})
        Me.BarManager1.ShowFullMenus = True
        Me.BarManager1.ShowScreenTipsInMenus = True
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar2
        '
        Me.Bar2.BarName = "Herramientas"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ToolStripSplitButton1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolStripButton1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolStripButton4, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolStripButton5), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolStripButton8), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolStripButton6), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarTemas, String.Empty, True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPalette), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolStripButton7)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DisableClose = True
        Me.Bar2.OptionsBar.DisableCustomization = True
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.RotateWhenVertical = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Herramientas"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.ActAsDropDown = True
        Me.ToolStripSplitButton1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.ToolStripSplitButton1.DropDownControl = Me.PopupMenu1
        Me.ToolStripSplitButton1.Id = 0
        Me.ToolStripSplitButton1.ImageOptions.Image = ImageResources.botonADDmix
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        ToolTipTitleItem1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ToolTipTitleItem1.Appearance.Options.UseFont = True
        ToolTipTitleItem1.Text = "Agregar"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.ToolStripSplitButton1.SuperTip = SuperToolTip1
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BotonAddCrear, String.Empty, True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BotonAddCurse), New DevExpress.XtraBars.LinkPersistInfo(Me.BotonAddModpack)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'BotonAddCrear
        '
        Me.BotonAddCrear.AccessibleDescription = ""
        Me.BotonAddCrear.Caption = "Agregar"
        Me.BotonAddCrear.Id = 18
        Me.BotonAddCrear.ImageOptions.Image = ImageResources.botonADDmix
        Me.BotonAddCrear.ImageOptions.ImageIndex = 0
        Me.BotonAddCrear.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonAddCrear.ItemAppearance.Normal.Options.UseFont = True
        Me.BotonAddCrear.Name = "BotonAddCrear"
        '
        'BotonAddCurse
        '
        Me.BotonAddCurse.Caption = "Agregar Curse"
        Me.BotonAddCurse.Id = 84
        Me.BotonAddCurse.ImageOptions.Image = ImageResources.iconoCurse
        Me.BotonAddCurse.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonAddCurse.ItemAppearance.Normal.Options.UseFont = True
        Me.BotonAddCurse.Name = "BotonAddCurse"
        '
        'BotonAddModpack
        '
        Me.BotonAddModpack.Caption = "Agregar Modpack"
        Me.BotonAddModpack.Id = 38
        Me.BotonAddModpack.ImageOptions.Image = CType(resources.GetObject("BotonAddModpack.ImageOptions.Image"), System.Drawing.Image)
        Me.BotonAddModpack.ImageOptions.ImageIndex = 3
        Me.BotonAddModpack.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonAddModpack.ItemAppearance.Normal.Options.UseFont = True
        Me.BotonAddModpack.Name = "BotonAddModpack"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Caption = "Refrescar"
        Me.ToolStripButton1.Id = 1
        Me.ToolStripButton1.ImageOptions.Image = ImageResources.pc
        Me.ToolStripButton1.Name = "ToolStripButton1"
        ToolTipTitleItem2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ToolTipTitleItem2.Appearance.Options.UseFont = True
        ToolTipTitleItem2.Text = "Refrescar"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        Me.ToolStripButton1.SuperTip = SuperToolTip2
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.ActAsDropDown = True
        Me.BarButtonItem2.AllowDrawArrow = False
        Me.BarButtonItem2.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.BarButtonItem2.Caption = "Paquetes"
        Me.BarButtonItem2.DropDownControl = Me.PopupMenu2
        Me.BarButtonItem2.Id = 35
        Me.BarButtonItem2.ImageOptions.Image = ImageResources.paquetes
        Me.BarButtonItem2.Name = "BarButtonItem2"
        ToolTipTitleItem3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ToolTipTitleItem3.Appearance.Options.UseFont = True
        ToolTipTitleItem3.Text = "Paquetes"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        Me.BarButtonItem2.SuperTip = SuperToolTip3
        '
        'PopupMenu2
        '
        Me.PopupMenu2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonVistaCuadricula), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem2)})
        Me.PopupMenu2.Manager = Me.BarManager1
        Me.PopupMenu2.Name = "PopupMenu2"
        '
        'BarButtonVistaCuadricula
        '
        Me.BarButtonVistaCuadricula.Caption = "Vista de Cuadricula"
        Me.BarButtonVistaCuadricula.Id = 45
        Me.BarButtonVistaCuadricula.ImageOptions.Image = ImageResources.botonIconosS
        Me.BarButtonVistaCuadricula.ImageOptions.LargeImage = ImageResources.paquetes
        Me.BarButtonVistaCuadricula.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarButtonVistaCuadricula.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonVistaCuadricula.Name = "BarButtonVistaCuadricula"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Servicios"
        Me.BarSubItem2.Id = 79
        Me.BarSubItem2.ImageOptions.Image = ImageResources.servidorCustom
        Me.BarSubItem2.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarSubItem2.ItemAppearance.Normal.Options.UseFont = True
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ContextBloquear)})
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'ContextBloquear
        '
        Me.ContextBloquear.AllowRightClickInMenu = False
        Me.ContextBloquear.Caption = "Bloquear defecto"
        Me.ContextBloquear.Id = 76
        Me.ContextBloquear.ImageOptions.Image = ImageResources.servidorCustom
        Me.ContextBloquear.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextBloquear.ItemAppearance.Normal.Options.UseFont = True
        Me.ContextBloquear.Name = "ContextBloquear"
        ToolTipItem1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ToolTipItem1.Appearance.Options.UseFont = True
        ToolTipItem1.Text = "Los lanzaremos desde el launcher convencional"
        SuperToolTip4.Items.Add(ToolTipItem1)
        Me.ContextBloquear.SuperTip = SuperToolTip4
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Caption = "Ruta"
        Me.ToolStripButton4.Id = 4
        Me.ToolStripButton4.ImageOptions.Image = ImageResources.carpetiux
        Me.ToolStripButton4.Name = "ToolStripButton4"
        ToolTipTitleItem4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ToolTipTitleItem4.Appearance.Options.UseFont = True
        ToolTipTitleItem4.Text = "Ruta"
        SuperToolTip5.Items.Add(ToolTipTitleItem4)
        Me.ToolStripButton4.SuperTip = SuperToolTip5
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Caption = "Guardar"
        Me.ToolStripButton5.Enabled = False
        Me.ToolStripButton5.Id = 5
        Me.ToolStripButton5.ImageOptions.Image = ImageResources.bye
        Me.ToolStripButton5.Name = "ToolStripButton5"
        ToolTipTitleItem5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ToolTipTitleItem5.Appearance.Options.UseFont = True
        ToolTipTitleItem5.Text = "Guardar"
        SuperToolTip6.Items.Add(ToolTipTitleItem5)
        Me.ToolStripButton5.SuperTip = SuperToolTip6
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.Caption = "Advanced"
        Me.ToolStripButton8.Id = 6
        Me.ToolStripButton8.ImageOptions.Image = ImageResources.iconoMas
        Me.ToolStripButton8.Name = "ToolStripButton8"
        ToolTipTitleItem6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ToolTipTitleItem6.Appearance.Options.UseFont = True
        ToolTipTitleItem6.Text = "Advanced"
        SuperToolTip7.Items.Add(ToolTipTitleItem6)
        Me.ToolStripButton8.SuperTip = SuperToolTip7
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Docker"
        Me.BarButtonItem4.Id = 40
        Me.BarButtonItem4.ImageOptions.Image = ImageResources.iconoDocker
        Me.BarButtonItem4.Name = "BarButtonItem4"
        ToolTipTitleItem7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ToolTipTitleItem7.Appearance.Options.UseFont = True
        ToolTipTitleItem7.Text = "Docker"
        SuperToolTip8.Items.Add(ToolTipTitleItem7)
        Me.BarButtonItem4.SuperTip = SuperToolTip8
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Caption = "Preferencias"
        Me.ToolStripButton6.Id = 7
        Me.ToolStripButton6.ImageOptions.Image = ImageResources.configuracionNuevo
        Me.ToolStripButton6.Name = "ToolStripButton6"
        ToolTipTitleItem8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ToolTipTitleItem8.Appearance.Options.UseFont = True
        ToolTipTitleItem8.Text = "Preferencias"
        SuperToolTip9.Items.Add(ToolTipTitleItem8)
        Me.ToolStripButton6.SuperTip = SuperToolTip9
        '
        'BarTemas
        '
        Me.BarTemas.Id = 48
        Me.BarTemas.ImageOptions.Image = ImageResources.paleta
        Me.BarTemas.Name = "BarTemas"
        ToolTipItem2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ToolTipItem2.Appearance.Options.UseFont = True
        ToolTipItem2.Text = "Paleta de colores"
        SuperToolTip10.Items.Add(ToolTipItem2)
        Me.BarTemas.SuperTip = SuperToolTip10
        '
        'BarButtonPalette
        '
        Me.BarButtonPalette.Caption = "Paleta de colores"
        Me.BarButtonPalette.Id = 47
        Me.BarButtonPalette.ImageOptions.Image = ImageResources.paleta2
        Me.BarButtonPalette.Name = "BarButtonPalette"
        ToolTipTitleItem9.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ToolTipTitleItem9.Appearance.Options.UseFont = True
        ToolTipTitleItem9.Text = "Paleta de colores"
        SuperToolTip11.Items.Add(ToolTipTitleItem9)
        Me.BarButtonPalette.SuperTip = SuperToolTip11
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Caption = "Acerca de"
        Me.ToolStripButton7.Id = 8
        Me.ToolStripButton7.ImageOptions.Image = ImageResources.informacion_circulo_32
        Me.ToolStripButton7.Name = "ToolStripButton7"
        ToolTipTitleItem10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ToolTipTitleItem10.Appearance.Options.UseFont = True
        ToolTipTitleItem10.Text = "Acerca de"
        SuperToolTip12.Items.Add(ToolTipTitleItem10)
        Me.ToolStripButton7.SuperTip = SuperToolTip12
        '
        'Bar3
        '
        Me.Bar3.BarName = "Barra de estado"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.ToolStripStatusLabel1, DevExpress.XtraBars.BarItemPaintStyle.Caption), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.ToolStripStatusLabel2, DevExpress.XtraBars.BarItemPaintStyle.Caption), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.ToolStripStatusLabel4, DevExpress.XtraBars.BarItemPaintStyle.Caption), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem2), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItem1, String.Empty, False, True, True, 130), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarStaticFecha, DevExpress.XtraBars.BarItemPaintStyle.Caption)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DisableClose = True
        Me.Bar3.OptionsBar.DisableCustomization = True
        Me.Bar3.OptionsBar.DrawBorder = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.MultiLine = True
        Me.Bar3.OptionsBar.RotateWhenVertical = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Barra de estado"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ToolStripStatusLabel1.Caption = "Modo Beta Activado"
        Me.ToolStripStatusLabel1.Id = 26
        Me.ToolStripStatusLabel1.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ItemAppearance.Normal.Options.UseFont = True
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Caption = "Modo RensaVel"
        Me.ToolStripStatusLabel2.Id = 27
        Me.ToolStripStatusLabel2.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel2.ItemAppearance.Normal.Options.UseFont = True
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Caption = "Portable"
        Me.ToolStripStatusLabel4.Id = 28
        Me.ToolStripStatusLabel4.ItemAppearance.Disabled.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel4.ItemAppearance.Disabled.Options.UseFont = True
        Me.ToolStripStatusLabel4.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel4.ItemAppearance.Normal.Options.UseFont = True
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem2.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.BarStaticItem2.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BarStaticItem2.Caption = "Espacio disponible:  12345"
        Me.BarStaticItem2.Id = 33
        Me.BarStaticItem2.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.BarStaticItem2.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarStaticItem2.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem2.ItemAppearance.Normal.Options.UseTextOptions = True
        Me.BarStaticItem2.ItemAppearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisWord
        Me.BarStaticItem2.ItemInMenuAppearance.Normal.Options.UseTextOptions = True
        Me.BarStaticItem2.ItemInMenuAppearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisWord
        Me.BarStaticItem2.Name = "BarStaticItem2"
        Me.BarStaticItem2.TextAlignment = System.Drawing.StringAlignment.Far
        Me.BarStaticItem2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarEditItem1.Edit = Me.RepositoryItemProgressBar1
        Me.BarEditItem1.EditWidth = 100
        Me.BarEditItem1.Id = 32
        Me.BarEditItem1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.BarEditItem1.Name = "BarEditItem1"
        Me.BarEditItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepositoryItemProgressBar1
        '
        Me.RepositoryItemProgressBar1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
        Me.RepositoryItemProgressBar1.ShowTitle = True
        '
        'BarStaticFecha
        '
        Me.BarStaticFecha.Caption = "Fecha Beta: 01/08/2018"
        Me.BarStaticFecha.Id = 43
        Me.BarStaticFecha.ItemAppearance.Disabled.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarStaticFecha.ItemAppearance.Disabled.Options.UseFont = True
        Me.BarStaticFecha.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarStaticFecha.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticFecha.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarStaticFecha.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BarStaticFecha.Name = "BarStaticFecha"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(612, 40)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 472)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(612, 23)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 40)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 432)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(612, 40)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 432)
        '
        'ContextTitulo
        '
        Me.ContextTitulo.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextTitulo.Appearance.Options.UseFont = True
        Me.ContextTitulo.Appearance.Options.UseTextOptions = True
        Me.ContextTitulo.Caption = "Nombre"
        Me.ContextTitulo.ContentHorizontalAlignment = DevExpress.XtraBars.BarItemContentAlignment.Far
        Me.ContextTitulo.Id = 55
        Me.ContextTitulo.ImageToTextAlignment = DevExpress.XtraBars.BarItemImageToTextAlignment.BeforeText
        Me.ContextTitulo.MultiColumn = DevExpress.Utils.DefaultBoolean.[False]
        Me.ContextTitulo.Name = "ContextTitulo"
        Me.ContextTitulo.OptionsMultiColumn.TextHorizontalAlignment = DevExpress.Utils.Drawing.ItemHorizontalAlignment.Center
        '
        'ContextPlay
        '
        Me.ContextPlay.Caption = "Iniciar"
        Me.ContextPlay.Id = 56
        Me.ContextPlay.ImageOptions.Image = ImageResources.play
        Me.ContextPlay.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextPlay.ItemAppearance.Normal.Options.UseFont = True
        Me.ContextPlay.Name = "ContextPlay"
        '
        'ContextUbicacion
        '
        Me.ContextUbicacion.Caption = "Ubicación"
        Me.ContextUbicacion.Id = 57
        Me.ContextUbicacion.ImageOptions.Image = ImageResources.ubicacion
        Me.ContextUbicacion.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextUbicacion.ItemAppearance.Normal.Options.UseFont = True
        Me.ContextUbicacion.Name = "ContextUbicacion"
        '
        'ContextAgregar
        '
        Me.ContextAgregar.Caption = "Agregar"
        Me.ContextAgregar.Id = 58
        Me.ContextAgregar.ImageOptions.Image = ImageResources.cuadricula
        Me.ContextAgregar.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextAgregar.ItemAppearance.Normal.Options.UseFont = True
        Me.ContextAgregar.Name = "ContextAgregar"
        '
        'ContextBorrar
        '
        Me.ContextBorrar.Caption = "Borrar"
        Me.ContextBorrar.Id = 59
        Me.ContextBorrar.ImageOptions.Image = ImageResources.trashS
        Me.ContextBorrar.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextBorrar.ItemAppearance.Normal.Options.UseFont = True
        Me.ContextBorrar.Name = "ContextBorrar"
        '
        'ContextPlay2
        '
        Me.ContextPlay2.Caption = "Iniciar >"
        Me.ContextPlay2.Id = 60
        Me.ContextPlay2.ImageOptions.Image = ImageResources.play
        Me.ContextPlay2.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextPlay2.ItemAppearance.Normal.Options.UseFont = True
        Me.ContextPlay2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.LauncherN), New DevExpress.XtraBars.LinkPersistInfo(Me.LauncherSKexe), New DevExpress.XtraBars.LinkPersistInfo(Me.LauncherSKjar), New DevExpress.XtraBars.LinkPersistInfo(Me.LauncherTitan), New DevExpress.XtraBars.LinkPersistInfo(Me.LauncherCustom, True)})
        Me.ContextPlay2.Name = "ContextPlay2"
        '
        'LauncherN
        '
        Me.LauncherN.Caption = "Launcher Normal"
        Me.LauncherN.Id = 66
        Me.LauncherN.ImageOptions.Image = ImageResources.plI
        Me.LauncherN.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LauncherN.ItemAppearance.Normal.Options.UseFont = True
        Me.LauncherN.Name = "LauncherN"
        '
        'LauncherSKexe
        '
        Me.LauncherSKexe.Caption = "Launcher SKlauncher .exe"
        Me.LauncherSKexe.Id = 71
        Me.LauncherSKexe.ImageOptions.Image = ImageResources.plXML
        Me.LauncherSKexe.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LauncherSKexe.ItemAppearance.Normal.Options.UseFont = True
        Me.LauncherSKexe.Name = "LauncherSKexe"
        '
        'LauncherSKjar
        '
        Me.LauncherSKjar.Caption = "Launcher SKlauncher .jar"
        Me.LauncherSKjar.Id = 72
        Me.LauncherSKjar.ImageOptions.Image = ImageResources.plXML
        Me.LauncherSKjar.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LauncherSKjar.ItemAppearance.Normal.Options.UseFont = True
        Me.LauncherSKjar.Name = "LauncherSKjar"
        '
        'LauncherTitan
        '
        Me.LauncherTitan.Caption = "Launcher Titan"
        Me.LauncherTitan.Id = 73
        Me.LauncherTitan.ImageOptions.Image = ImageResources.plI
        Me.LauncherTitan.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LauncherTitan.ItemAppearance.Normal.Options.UseFont = True
        Me.LauncherTitan.Name = "LauncherTitan"
        '
        'LauncherCustom
        '
        Me.LauncherCustom.Caption = "Launcher Custom"
        Me.LauncherCustom.Id = 75
        Me.LauncherCustom.ImageOptions.Image = ImageResources.plI
        Me.LauncherCustom.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LauncherCustom.ItemAppearance.Normal.Options.UseFont = True
        Me.LauncherCustom.Name = "LauncherCustom"
        '
        'ContextAddCarpeta
        '
        Me.ContextAddCarpeta.Caption = "Agregar"
        Me.ContextAddCarpeta.Id = 62
        Me.ContextAddCarpeta.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextAddCarpeta.ItemAppearance.Normal.Options.UseFont = True
        Me.ContextAddCarpeta.Name = "ContextAddCarpeta"
        '
        'ContextAddModpacks
        '
        Me.ContextAddModpacks.Caption = "Agregar Modpack"
        Me.ContextAddModpacks.Id = 65
        Me.ContextAddModpacks.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextAddModpacks.ItemAppearance.Normal.Options.UseFont = True
        Me.ContextAddModpacks.Name = "ContextAddModpacks"
        '
        'LauncherVexe
        '
        Me.LauncherVexe.Caption = "Launcher V2 .exe"
        Me.LauncherVexe.Id = 67
        Me.LauncherVexe.ImageOptions.Image = ImageResources.plI
        Me.LauncherVexe.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LauncherVexe.ItemAppearance.Normal.Options.UseFont = True
        Me.LauncherVexe.Name = "LauncherVexe"
        '
        'LauncherVjar
        '
        Me.LauncherVjar.Caption = "Launcher V2 .jar"
        Me.LauncherVjar.Id = 68
        Me.LauncherVjar.ImageOptions.Image = ImageResources.plI
        Me.LauncherVjar.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LauncherVjar.ItemAppearance.Normal.Options.UseFont = True
        Me.LauncherVjar.Name = "LauncherVjar"
        '
        'ContextAddCurse
        '
        Me.ContextAddCurse.Caption = "Agregar Curse"
        Me.ContextAddCurse.Id = 85
        Me.ContextAddCurse.Name = "ContextAddCurse"
        '
        'RepositoryItemLineSpacing1
        '
        Me.RepositoryItemLineSpacing1.AutoHeight = False
        Me.RepositoryItemLineSpacing1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLineSpacing1.Name = "RepositoryItemLineSpacing1"
        '
        'RepositoryItemBorderLineStyle1
        '
        Me.RepositoryItemBorderLineStyle1.AutoHeight = False
        Me.RepositoryItemBorderLineStyle1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemBorderLineStyle1.Control = Nothing
        Me.RepositoryItemBorderLineStyle1.Name = "RepositoryItemBorderLineStyle1"
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.AutoHeight = False
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.AllowDrop = True
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 2)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.BarManager1.SetPopupContextMenu(Me.XtraScrollableControl1, Me.PopupMenu4)
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(470, 428)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'PopupMenu4
        '
        Me.PopupMenu4.AutoFillEditorWidth = False
        Me.PopupMenu4.DrawMenuRightIndent = DevExpress.Utils.DefaultBoolean.[False]
        Me.PopupMenu4.DrawMenuSideStrip = DevExpress.Utils.DefaultBoolean.[False]
        Me.PopupMenu4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ContextAddCarpeta), New DevExpress.XtraBars.LinkPersistInfo(Me.ContextAddCurse), New DevExpress.XtraBars.LinkPersistInfo(Me.ContextAddModpacks)})
        Me.PopupMenu4.Manager = Me.BarManager1
        Me.PopupMenu4.Name = "PopupMenu4"
        Me.PopupMenu4.OptionsMultiColumn.LargeImages = DevExpress.Utils.DefaultBoolean.[False]
        '
        'PictureDeluxe
        '
        Me.PictureDeluxe.EditValue = ImageResources.error_imagen_PS
        Me.PictureDeluxe.Location = New System.Drawing.Point(3, 3)
        Me.PictureDeluxe.MenuManager = Me.BarManager1
        Me.PictureDeluxe.Name = "PictureDeluxe"
        Me.PictureDeluxe.Properties.AllowFocused = False
        Me.PictureDeluxe.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureDeluxe.Properties.Appearance.Options.UseBackColor = True
        Me.PictureDeluxe.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureDeluxe.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureDeluxe.Properties.ShowMenu = False
        Me.PictureDeluxe.Size = New System.Drawing.Size(132, 110)
        Me.PictureDeluxe.TabIndex = 1
        '
        'borrar11
        '
        Me.borrar11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.borrar11.Appearance.Options.UseFont = True
        Me.borrar11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.borrar11.Location = New System.Drawing.Point(10, 316)
        Me.borrar11.Name = "borrar11"
        Me.borrar11.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.borrar11.Size = New System.Drawing.Size(118, 28)
        Me.borrar11.TabIndex = 7
        Me.borrar11.Text = "Borrar"
        '
        'ubicacion11
        '
        Me.ubicacion11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubicacion11.Appearance.Options.UseFont = True
        Me.ubicacion11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ubicacion11.Location = New System.Drawing.Point(10, 277)
        Me.ubicacion11.Name = "ubicacion11"
        Me.ubicacion11.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.ubicacion11.Size = New System.Drawing.Size(118, 28)
        Me.ubicacion11.TabIndex = 6
        Me.ubicacion11.Text = "Ubicación"
        '
        'mapas11
        '
        Me.mapas11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mapas11.Appearance.Options.UseFont = True
        Me.mapas11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mapas11.Location = New System.Drawing.Point(10, 238)
        Me.mapas11.Name = "mapas11"
        Me.mapas11.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.mapas11.Size = New System.Drawing.Size(118, 28)
        Me.mapas11.TabIndex = 5
        Me.mapas11.Text = "Add a 1.12.2"
        '
        'editarmods11
        '
        Me.editarmods11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editarmods11.Appearance.Options.UseFont = True
        Me.editarmods11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.editarmods11.Location = New System.Drawing.Point(10, 199)
        Me.editarmods11.Name = "editarmods11"
        Me.editarmods11.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.editarmods11.Size = New System.Drawing.Size(118, 28)
        Me.editarmods11.TabIndex = 4
        Me.editarmods11.Text = "Editar Mods"
        '
        'icono11
        '
        Me.icono11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.icono11.Appearance.Options.UseFont = True
        Me.icono11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.icono11.Location = New System.Drawing.Point(10, 355)
        Me.icono11.Margin = New System.Windows.Forms.Padding(0)
        Me.icono11.Name = "icono11"
        Me.icono11.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.icono11.Size = New System.Drawing.Size(118, 28)
        Me.icono11.TabIndex = 3
        Me.icono11.Text = "Agregar"
        Me.icono11.ToolTip = "Agregar Icono"
        '
        'iniciar11
        '
        Me.iniciar11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iniciar11.Appearance.Options.UseFont = True
        Me.iniciar11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iniciar11.Location = New System.Drawing.Point(10, 121)
        Me.iniciar11.Name = "iniciar11"
        Me.iniciar11.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.iniciar11.Size = New System.Drawing.Size(118, 28)
        Me.iniciar11.TabIndex = 1
        Me.iniciar11.Tag = String.Empty
        Me.iniciar11.Text = "Iniciar"
        '
        'renombrar11
        '
        Me.renombrar11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.renombrar11.Appearance.Options.UseFont = True
        Me.renombrar11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.renombrar11.Location = New System.Drawing.Point(10, 160)
        Me.renombrar11.Name = "renombrar11"
        Me.renombrar11.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.renombrar11.Size = New System.Drawing.Size(118, 28)
        Me.renombrar11.TabIndex = 2
        Me.renombrar11.Tag = String.Empty
        Me.renombrar11.Text = "Renombrar"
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
        'BackgroundWorker4
        '
        Me.BackgroundWorker4.WorkerReportsProgress = True
        Me.BackgroundWorker4.WorkerSupportsCancellation = True
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.PictureDeluxe)
        Me.GroupControl2.Controls.Add(Me.SeleccionNombre)
        Me.GroupControl2.Controls.Add(Me.SeleccionImagen)
        Me.GroupControl2.Controls.Add(Me.borrar11)
        Me.GroupControl2.Controls.Add(Me.ubicacion11)
        Me.GroupControl2.Controls.Add(Me.mapas11)
        Me.GroupControl2.Controls.Add(Me.editarmods11)
        Me.GroupControl2.Controls.Add(Me.icono11)
        Me.GroupControl2.Controls.Add(Me.SeparatorControl1)
        Me.GroupControl2.Controls.Add(Me.iniciar11)
        Me.GroupControl2.Controls.Add(Me.renombrar11)
        Me.GroupControl2.Location = New System.Drawing.Point(474, 0)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.ShowCaption = False
        Me.GroupControl2.Size = New System.Drawing.Size(138, 432)
        Me.GroupControl2.TabIndex = 167
        Me.GroupControl2.Tag = "group"
        Me.GroupControl2.Text = "GroupControl2"
        '
        'SeleccionNombre
        '
        Me.SeleccionNombre.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeleccionNombre.Appearance.Options.UseFont = True
        Me.SeleccionNombre.Appearance.Options.UseTextOptions = True
        Me.SeleccionNombre.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SeleccionNombre.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisWord
        Me.SeleccionNombre.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.SeleccionNombre.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SeleccionNombre.Location = New System.Drawing.Point(5, 74)
        Me.SeleccionNombre.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.SeleccionNombre.Name = "SeleccionNombre"
        Me.SeleccionNombre.Size = New System.Drawing.Size(128, 30)
        Me.SeleccionNombre.TabIndex = 197
        Me.SeleccionNombre.Tag = String.Empty
        Me.SeleccionNombre.Text = "Selección"
        '
        'SeleccionImagen
        '
        Me.SeleccionImagen.Cursor = System.Windows.Forms.Cursors.Default
        Me.SeleccionImagen.EditValue = CType(resources.GetObject("SeleccionImagen.EditValue"), Object)
        Me.SeleccionImagen.Location = New System.Drawing.Point(40, 12)
        Me.SeleccionImagen.Name = "SeleccionImagen"
        Me.SeleccionImagen.Properties.AllowFocused = False
        Me.SeleccionImagen.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SeleccionImagen.Properties.Appearance.Options.UseBackColor = True
        Me.SeleccionImagen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SeleccionImagen.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.SeleccionImagen.Properties.ShowMenu = False
        Me.SeleccionImagen.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.SeleccionImagen.Size = New System.Drawing.Size(58, 58)
        Me.SeleccionImagen.TabIndex = 197
        Me.SeleccionImagen.Tag = String.Empty
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.AutoSizeMode = True
        Me.SeparatorControl1.BackColor = System.Drawing.Color.Transparent
        Me.SeparatorControl1.LineAlignment = DevExpress.XtraEditors.Alignment.Center
        Me.SeparatorControl1.Location = New System.Drawing.Point(9, 98)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Size = New System.Drawing.Size(120, 20)
        Me.SeparatorControl1.TabIndex = 173
        '
        'BackgroundWorker3
        '
        Me.BackgroundWorker3.WorkerReportsProgress = True
        Me.BackgroundWorker3.WorkerSupportsCancellation = True
        '
        'BackgroundPlay
        '
        Me.BackgroundPlay.WorkerReportsProgress = True
        Me.BackgroundPlay.WorkerSupportsCancellation = True
        '
        'BackgroundLoad
        '
        Me.BackgroundLoad.WorkerReportsProgress = True
        Me.BackgroundLoad.WorkerSupportsCancellation = True
        '
        'BackgroundVista
        '
        Me.BackgroundVista.WorkerReportsProgress = True
        Me.BackgroundVista.WorkerSupportsCancellation = True
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GroupControl1)
        Me.LayoutControl1.Controls.Add(Me.GroupControl2)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(653, 222, 650, 400)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(612, 432)
        Me.LayoutControl1.TabIndex = 172
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl1)
        Me.GroupControl1.FireScrollEventOnMouseWheel = True
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(474, 432)
        Me.GroupControl1.TabIndex = 183
        Me.GroupControl1.Text = "GroupControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(612, 432)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GroupControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(474, 432)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GroupControl2
        Me.LayoutControlItem2.Location = New System.Drawing.Point(474, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(138, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(138, 1)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(138, 432)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'BackgroundLauncherJson
        '
        Me.BackgroundLauncherJson.WorkerReportsProgress = True
        Me.BackgroundLauncherJson.WorkerSupportsCancellation = True
        '
        'BackgroundLauncherJson2
        '
        Me.BackgroundLauncherJson2.WorkerReportsProgress = True
        Me.BackgroundLauncherJson2.WorkerSupportsCancellation = True
        '
        'PopupMenu3
        '
        Me.PopupMenu3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ContextTitulo), New DevExpress.XtraBars.LinkPersistInfo(Me.ContextPlay), New DevExpress.XtraBars.LinkPersistInfo(Me.ContextPlay2), New DevExpress.XtraBars.LinkPersistInfo(Me.ContextUbicacion, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ContextAgregar), New DevExpress.XtraBars.LinkPersistInfo(Me.ContextBorrar, True)})
        Me.PopupMenu3.Manager = Me.BarManager1
        Me.PopupMenu3.MenuAppearance.MenuCaption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PopupMenu3.MenuAppearance.MenuCaption.Options.UseFont = True
        Me.PopupMenu3.Name = "PopupMenu3"
        Me.PopupMenu3.OptionsMultiColumn.ImageHorizontalAlignment = DevExpress.Utils.Drawing.ItemHorizontalAlignment.Center
        Me.PopupMenu3.OptionsMultiColumn.ImageVerticalAlignment = DevExpress.Utils.Drawing.ItemVerticalAlignment.Center
        '
        'BackgroundPreInicio
        '
        Me.BackgroundPreInicio.WorkerReportsProgress = True
        Me.BackgroundPreInicio.WorkerSupportsCancellation = True
        '
        'Bar1
        '
        Me.Bar1.BarName = "Carpetas y Servicios"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 1
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.Text = "Carpetas y Servicios"
        '
        'BackgroundPreInicioSecundario
        '
        Me.BackgroundPreInicioSecundario.WorkerReportsProgress = True
        Me.BackgroundPreInicioSecundario.WorkerSupportsCancellation = True
        '
        'Form1
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(612, 495)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.DoubleBuffered = True
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.IconOptions.Icon = CType(resources.GetObject("Form1.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = ImageResources.CuadroB
        Me.IconOptions.LargeImage = ImageResources.icono
        Me.MinimumSize = New System.Drawing.Size(622, 527)
        Me.Name = "Form1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = String.Empty
        Me.Text = "RensaVel Deluxe 4.0 Edition BETA"
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLineSpacing1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemBorderLineStyle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureDeluxe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.SeleccionImagen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
