Partial Class FormOpInsta
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GalleryItemGroup1 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem2 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem3 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem4 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem5 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim detailCaptionItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim detailItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim Item2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim item1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableSpan3 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition5 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition6 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableSpan6 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition4 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition5 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition6 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan4 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOpInsta))
        Me.Column1 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.Column2 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.Column3 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.Column6 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.TileViewColumn1 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.TileViewColumn2 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.TileViewColumn4 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.RepositoryItemPictureEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.TileViewColumn3 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GifNumeroMover = New DevExpress.XtraEditors.PictureEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.ComboNumeroMover = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelNumeroMover = New DevExpress.XtraEditors.LabelControl()
        Me.LabelModsCount = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelEjecucion = New DevExpress.XtraEditors.LabelControl()
        Me.LabelCreacion = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Etiqueta1 = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColumnaPerfil = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnaVersionId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnaPerfilPadre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ComboModsCarpeta = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureGif = New DevExpress.XtraEditors.PictureEdit()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.GalleryControl1 = New DevExpress.XtraBars.Ribbon.GalleryControl()
        Me.GalleryControlClient2 = New DevExpress.XtraBars.Ribbon.GalleryControlClient()
        Me.LayoutControl10 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControl9 = New DevExpress.XtraLayout.LayoutControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker4 = New System.ComponentModel.BackgroundWorker()
        Me.BackstageViewControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewControl()
        Me.BackstageViewClientControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.LayoutControl6 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControl8 = New DevExpress.XtraLayout.LayoutControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.BotonRestablecePerfiles = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.BotonEliminarCarpeta = New DevExpress.XtraEditors.SimpleButton()
        Me.BotonComprimirCarpeta = New DevExpress.XtraEditors.SimpleButton()
        Me.BotonCopiarCarpeta = New DevExpress.XtraEditors.SimpleButton()
        Me.BotonAbrirCarpeta = New DevExpress.XtraEditors.SimpleButton()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.BotonBorrarPerfil = New DevExpress.XtraEditors.SimpleButton()
        Me.ImageDemo = New DevExpress.XtraEditors.PictureEdit()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BackstageViewClientControl2 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.LayoutControl11 = New DevExpress.XtraLayout.LayoutControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl5 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.SeparatorControl2 = New DevExpress.XtraEditors.SeparatorControl()
        Me.BotonDelForge = New DevExpress.XtraEditors.SimpleButton()
        Me.BotonInstallForge = New DevExpress.XtraEditors.SimpleButton()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.LayoutControlGroup10 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BackstageViewClientControl3 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.LayoutControl7 = New DevExpress.XtraLayout.LayoutControl()
        Me.GroupControl32 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl31 = New DevExpress.XtraEditors.GroupControl()
        Me.BotonDev = New DevExpress.XtraEditors.SimpleButton()
        Me.SeparatorControl4 = New DevExpress.XtraEditors.SeparatorControl()
        Me.BotonManager = New DevExpress.XtraEditors.SimpleButton()
        Me.SeparatorControl3 = New DevExpress.XtraEditors.SeparatorControl()
        Me.BotonDelMod = New DevExpress.XtraEditors.SimpleButton()
        Me.BotonDesMod = New DevExpress.XtraEditors.SimpleButton()
        Me.BotonActMod = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.SeparatorControl11 = New DevExpress.XtraEditors.SeparatorControl()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BackstageViewClientControl4 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.TileView1 = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BackstageViewClientControl5 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl()
        Me.BotonEliminarRes = New DevExpress.XtraEditors.SimpleButton()
        Me.BotonAbrirCarpetaRes = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridControl4 = New DevExpress.XtraGrid.GridControl()
        Me.TileView2 = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BackstageViewClientControl6 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.BackstageViewTabItem1 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewTabItem2 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewTabItem3 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewTabItem4 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewTabItem5 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewTabItem6 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewItemSeparator2 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.BackstageViewOk = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.BackgroundWorker5 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker6 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker7 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker8 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker9 = New System.ComponentModel.BackgroundWorker()
        Me.LayoutControl5 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BackgroundWorker10 = New System.ComponentModel.BackgroundWorker()
        Me.PopupMenu3 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BackgroundWorker11 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker12 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundDev = New System.ComponentModel.BackgroundWorker()
        Me.BgCargaMods = New System.ComponentModel.BackgroundWorker()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GifNumeroMover.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboNumeroMover.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboModsCarpeta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureGif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GalleryControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GalleryControl1.SuspendLayout()
        CType(Me.LayoutControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl10.SuspendLayout()
        CType(Me.LayoutControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl9.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackstageViewControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackstageViewControl1.SuspendLayout()
        Me.BackstageViewClientControl1.SuspendLayout()
        CType(Me.LayoutControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl6.SuspendLayout()
        CType(Me.LayoutControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl8.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackstageViewClientControl2.SuspendLayout()
        CType(Me.LayoutControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl11.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackstageViewClientControl3.SuspendLayout()
        CType(Me.LayoutControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl7.SuspendLayout()
        CType(Me.GroupControl32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl32.SuspendLayout()
        CType(Me.GroupControl31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl31.SuspendLayout()
        CType(Me.SeparatorControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackstageViewClientControl4.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackstageViewClientControl5.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl4.SuspendLayout()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackstageViewClientControl6.SuspendLayout()
        CType(Me.LayoutControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl5.SuspendLayout()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Column1
        '
        Me.Column1.Caption = Global.StringResolver.GetString(1216359659)
        Me.Column1.FieldName = Global.StringResolver.GetString(1216359659)
        Me.Column1.Name = Global.StringResolver.GetString(1216359659)
        Me.Column1.Visible = True
        Me.Column1.VisibleIndex = 0
        '
        'Column2
        '
        Me.Column2.Caption = Global.StringResolver.GetString(1216359673)
        Me.Column2.FieldName = Global.StringResolver.GetString(1216359673)
        Me.Column2.Name = Global.StringResolver.GetString(1216359673)
        Me.Column2.Visible = True
        Me.Column2.VisibleIndex = 1
        '
        'Column3
        '
        Me.Column3.Caption = Global.StringResolver.GetString(1216359671)
        Me.Column3.FieldName = Global.StringResolver.GetString(1216359671)
        Me.Column3.Name = Global.StringResolver.GetString(1216359671)
        Me.Column3.Visible = True
        Me.Column3.VisibleIndex = 2
        '
        'Column6
        '
        Me.Column6.Caption = Global.StringResolver.GetString(1216359457)
        Me.Column6.ColumnEdit = Me.RepositoryItemPictureEdit1
        Me.Column6.FieldName = Global.StringResolver.GetString(1216359457)
        Me.Column6.Name = Global.StringResolver.GetString(1216359457)
        Me.Column6.Visible = True
        Me.Column6.VisibleIndex = 3
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.Name = Global.StringResolver.GetString(1216359487)
        '
        'TileViewColumn1
        '
        Me.TileViewColumn1.Caption = Global.StringResolver.GetString(1216359659)
        Me.TileViewColumn1.FieldName = Global.StringResolver.GetString(1216359659)
        Me.TileViewColumn1.Name = Global.StringResolver.GetString(1216467595)
        Me.TileViewColumn1.Visible = True
        Me.TileViewColumn1.VisibleIndex = 0
        '
        'TileViewColumn2
        '
        Me.TileViewColumn2.Caption = Global.StringResolver.GetString(1216359673)
        Me.TileViewColumn2.FieldName = Global.StringResolver.GetString(1216359673)
        Me.TileViewColumn2.Name = Global.StringResolver.GetString(1216467632)
        Me.TileViewColumn2.Visible = True
        Me.TileViewColumn2.VisibleIndex = 1
        '
        'TileViewColumn4
        '
        Me.TileViewColumn4.Caption = Global.StringResolver.GetString(1216359457)
        Me.TileViewColumn4.ColumnEdit = Me.RepositoryItemPictureEdit2
        Me.TileViewColumn4.FieldName = Global.StringResolver.GetString(1216359457)
        Me.TileViewColumn4.Name = Global.StringResolver.GetString(1216467707)
        Me.TileViewColumn4.Visible = True
        Me.TileViewColumn4.VisibleIndex = 2
        '
        'RepositoryItemPictureEdit2
        '
        Me.RepositoryItemPictureEdit2.Name = Global.StringResolver.GetString(1216467601)
        '
        'TileViewColumn3
        '
        Me.TileViewColumn3.Caption = Global.StringResolver.GetString(1216359671)
        Me.TileViewColumn3.FieldName = Global.StringResolver.GetString(1216359671)
        Me.TileViewColumn3.Name = Global.StringResolver.GetString(1216467654)
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.GifNumeroMover)
        Me.GroupControl1.Controls.Add(Me.ComboNumeroMover)
        Me.GroupControl1.Controls.Add(Me.LabelNumeroMover)
        Me.GroupControl1.Controls.Add(Me.LabelModsCount)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.LabelEjecucion)
        Me.GroupControl1.Controls.Add(Me.LabelCreacion)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.Etiqueta1)
        Me.GroupControl1.Location = New System.Drawing.Point(5, 117)
        Me.GroupControl1.Name = Global.StringResolver.GetString(1216410523)
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(504, 102)
        Me.GroupControl1.TabIndex = 8
        Me.GroupControl1.Text = Global.StringResolver.GetString(1216477198)
        '
        'GifNumeroMover
        '
        Me.GifNumeroMover.EditValue = Global.ImageResources.Anim_carga_FormOpInsta_min()
        Me.GifNumeroMover.Location = New System.Drawing.Point(404, 79)
        Me.GifNumeroMover.MenuManager = Me.BarManager1
        Me.GifNumeroMover.Name = Global.StringResolver.GetString(1216477225)
        Me.GifNumeroMover.Properties.AllowFocused = False
        Me.GifNumeroMover.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GifNumeroMover.Properties.Appearance.Options.UseBackColor = True
        Me.GifNumeroMover.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GifNumeroMover.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.GifNumeroMover.Properties.ShowMenu = False
        Me.GifNumeroMover.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.GifNumeroMover.Size = New System.Drawing.Size(32, 14)
        Me.GifNumeroMover.TabIndex = 66
        Me.GifNumeroMover.Visible = False
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4})
        Me.BarManager1.MaxItemId = 5
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(720, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 495)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(720, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 495)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(720, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 495)
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = Global.StringResolver.GetString(1216477244)
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.ImageOptions.Image = Global.ImageResources.ElliStop()
        Me.BarButtonItem1.ItemAppearance.Normal.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarButtonItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem1.Name = Global.StringResolver.GetString(1216468372)
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = Global.StringResolver.GetString(1216477251)
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.ImageOptions.Image = Global.ImageResources.Elli_play()
        Me.BarButtonItem2.ItemAppearance.Normal.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarButtonItem2.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem2.Name = Global.StringResolver.GetString(1216412617)
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = Global.StringResolver.GetString(1216477269)
        Me.BarButtonItem3.Id = 3
        Me.BarButtonItem3.ImageOptions.Image = Global.ImageResources._36_cancelar()
        Me.BarButtonItem3.ItemAppearance.Normal.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarButtonItem3.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem3.Name = Global.StringResolver.GetString(1216477284)
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = Global.StringResolver.GetString(1216477067)
        Me.BarButtonItem4.Id = 4
        Me.BarButtonItem4.ImageOptions.Image = Global.ImageResources._36_cancelar()
        Me.BarButtonItem4.ItemAppearance.Normal.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarButtonItem4.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem4.Name = Global.StringResolver.GetString(1216412208)
        '
        'ComboNumeroMover
        '
        Me.ComboNumeroMover.Enabled = False
        Me.ComboNumeroMover.Location = New System.Drawing.Point(353, 74)
        Me.ComboNumeroMover.MenuManager = Me.BarManager1
        Me.ComboNumeroMover.Name = Global.StringResolver.GetString(1216477084)
        Me.ComboNumeroMover.Properties.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboNumeroMover.Properties.AllowFocused = False
        Me.ComboNumeroMover.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboNumeroMover.Properties.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboNumeroMover.Properties.Appearance.Options.UseFont = True
        Me.ComboNumeroMover.Properties.Appearance.Options.UseTextOptions = True
        Me.ComboNumeroMover.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ComboNumeroMover.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.ComboNumeroMover.Properties.AppearanceDropDown.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboNumeroMover.Properties.AppearanceDropDown.Options.UseFont = True
        Me.ComboNumeroMover.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboNumeroMover.Properties.DropDownRows = 10
        Me.ComboNumeroMover.Properties.HighlightedItemStyle = DevExpress.XtraEditors.HighlightStyle.Skinned
        Me.ComboNumeroMover.Properties.Items.AddRange(New Object() {Global.StringResolver.GetString(1216404591), Global.StringResolver.GetString(1216478156), Global.StringResolver.GetString(1216477093)})
        Me.ComboNumeroMover.Properties.ShowToolTipForTrimmedText = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboNumeroMover.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ComboNumeroMover.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboNumeroMover.Size = New System.Drawing.Size(48, 22)
        Me.ComboNumeroMover.TabIndex = 64
        '
        'LabelNumeroMover
        '
        Me.LabelNumeroMover.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNumeroMover.Appearance.Options.UseFont = True
        Me.LabelNumeroMover.Appearance.Options.UseTextOptions = True
        Me.LabelNumeroMover.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelNumeroMover.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelNumeroMover.Location = New System.Drawing.Point(58, 76)
        Me.LabelNumeroMover.Name = Global.StringResolver.GetString(1216477117)
        Me.LabelNumeroMover.Size = New System.Drawing.Size(292, 18)
        Me.LabelNumeroMover.TabIndex = 65
        Me.LabelNumeroMover.Text = Global.StringResolver.GetString(1216477122)
        '
        'LabelModsCount
        '
        Me.LabelModsCount.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelModsCount.Appearance.Options.UseFont = True
        Me.LabelModsCount.Appearance.Options.UseTextOptions = True
        Me.LabelModsCount.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelModsCount.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelModsCount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelModsCount.Location = New System.Drawing.Point(354, 34)
        Me.LabelModsCount.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.LabelModsCount.Name = Global.StringResolver.GetString(1216476940)
        Me.LabelModsCount.Size = New System.Drawing.Size(126, 16)
        Me.LabelModsCount.TabIndex = 63
        Me.LabelModsCount.Tag = ""
        Me.LabelModsCount.Text = Global.StringResolver.GetString(1216476947)
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl5.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(354, 11)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.LabelControl5.Name = Global.StringResolver.GetString(1216402245)
        Me.LabelControl5.Size = New System.Drawing.Size(126, 17)
        Me.LabelControl5.TabIndex = 62
        Me.LabelControl5.Tag = Global.StringResolver.GetString(1216400013)
        Me.LabelControl5.Text = Global.StringResolver.GetString(1216476965)
        '
        'LabelEjecucion
        '
        Me.LabelEjecucion.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEjecucion.Appearance.Options.UseFont = True
        Me.LabelEjecucion.Appearance.Options.UseTextOptions = True
        Me.LabelEjecucion.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelEjecucion.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelEjecucion.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelEjecucion.Location = New System.Drawing.Point(189, 34)
        Me.LabelEjecucion.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.LabelEjecucion.Name = Global.StringResolver.GetString(1216477002)
        Me.LabelEjecucion.Size = New System.Drawing.Size(126, 16)
        Me.LabelEjecucion.TabIndex = 61
        Me.LabelEjecucion.Tag = ""
        Me.LabelEjecucion.Text = Global.StringResolver.GetString(1216477009)
        '
        'LabelCreacion
        '
        Me.LabelCreacion.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCreacion.Appearance.Options.UseFont = True
        Me.LabelCreacion.Appearance.Options.UseTextOptions = True
        Me.LabelCreacion.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelCreacion.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelCreacion.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelCreacion.Location = New System.Drawing.Point(21, 34)
        Me.LabelCreacion.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.LabelCreacion.Name = Global.StringResolver.GetString(1216477051)
        Me.LabelCreacion.Size = New System.Drawing.Size(126, 16)
        Me.LabelCreacion.TabIndex = 60
        Me.LabelCreacion.Tag = ""
        Me.LabelCreacion.Text = Global.StringResolver.GetString(1216477009)
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(189, 11)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.LabelControl1.Name = Global.StringResolver.GetString(1216403274)
        Me.LabelControl1.Size = New System.Drawing.Size(126, 17)
        Me.LabelControl1.TabIndex = 59
        Me.LabelControl1.Tag = Global.StringResolver.GetString(1216400013)
        Me.LabelControl1.Text = Global.StringResolver.GetString(1216476815)
        '
        'Etiqueta1
        '
        Me.Etiqueta1.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Etiqueta1.Appearance.Options.UseFont = True
        Me.Etiqueta1.Appearance.Options.UseTextOptions = True
        Me.Etiqueta1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Etiqueta1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.Etiqueta1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Etiqueta1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Etiqueta1.Location = New System.Drawing.Point(21, 11)
        Me.Etiqueta1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Etiqueta1.Name = Global.StringResolver.GetString(1216470283)
        Me.Etiqueta1.Size = New System.Drawing.Size(126, 17)
        Me.Etiqueta1.TabIndex = 58
        Me.Etiqueta1.Tag = ""
        Me.Etiqueta1.Text = Global.StringResolver.GetString(1216476823)
        '
        'TextBox1
        '
        Me.TextBox1.EditValue = Global.StringResolver.GetString(1216476838)
        Me.TextBox1.Location = New System.Drawing.Point(118, 86)
        Me.TextBox1.Name = Global.StringResolver.GetString(1216469488)
        Me.TextBox1.Properties.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216388870), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Properties.Appearance.Options.UseFont = True
        Me.TextBox1.Properties.Appearance.Options.UseTextOptions = True
        Me.TextBox1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextBox1.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.TextBox1.Size = New System.Drawing.Size(278, 20)
        Me.TextBox1.TabIndex = 146
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl6.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.Location = New System.Drawing.Point(118, 24)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.LabelControl6.Name = Global.StringResolver.GetString(1216402553)
        Me.LabelControl6.Size = New System.Drawing.Size(104, 38)
        Me.LabelControl6.TabIndex = 64
        Me.LabelControl6.Tag = Global.StringResolver.GetString(1216400013)
        Me.LabelControl6.Text = Global.StringResolver.GetString(1216476864)
        '
        'GridControl2
        '
        Me.GridControl2.Location = New System.Drawing.Point(0, 22)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = Global.StringResolver.GetString(1216467814)
        Me.GridControl2.Size = New System.Drawing.Size(504, 197)
        Me.GridControl2.TabIndex = 154
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216388870), 9.0!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216388870), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView2.Appearance.Row.Options.UseFont = True
        Me.GridView2.ColumnPanelRowHeight = 28
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColumnaPerfil, Me.ColumnaVersionId, Me.ColumnaPerfilPadre})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.Name = Global.StringResolver.GetString(1216467348)
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsSelection.ShowCheckBoxSelectorInPrintExport = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowErrorPanel = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.RowHeight = 26
        '
        'ColumnaPerfil
        '
        Me.ColumnaPerfil.AppearanceCell.Options.UseTextOptions = True
        Me.ColumnaPerfil.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColumnaPerfil.Caption = Global.StringResolver.GetString(1216476897)
        Me.ColumnaPerfil.FieldName = Global.StringResolver.GetString(1216359659)
        Me.ColumnaPerfil.Name = Global.StringResolver.GetString(1216476681)
        Me.ColumnaPerfil.Visible = True
        Me.ColumnaPerfil.VisibleIndex = 0
        Me.ColumnaPerfil.Width = 235
        '
        'ColumnaVersionId
        '
        Me.ColumnaVersionId.AppearanceCell.Options.UseTextOptions = True
        Me.ColumnaVersionId.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColumnaVersionId.Caption = Global.StringResolver.GetString(1216476701)
        Me.ColumnaVersionId.FieldName = Global.StringResolver.GetString(1216359673)
        Me.ColumnaVersionId.Name = Global.StringResolver.GetString(1216476719)
        Me.ColumnaVersionId.Visible = True
        Me.ColumnaVersionId.VisibleIndex = 1
        Me.ColumnaVersionId.Width = 235
        '
        'ColumnaPerfilPadre
        '
        Me.ColumnaPerfilPadre.Caption = Global.StringResolver.GetString(1216358457)
        Me.ColumnaPerfilPadre.FieldName = Global.StringResolver.GetString(1216359671)
        Me.ColumnaPerfilPadre.Name = Global.StringResolver.GetString(1216476724)
        '
        'ComboModsCarpeta
        '
        Me.ComboModsCarpeta.Location = New System.Drawing.Point(4, 38)
        Me.ComboModsCarpeta.MenuManager = Me.BarManager1
        Me.ComboModsCarpeta.Name = Global.StringResolver.GetString(1216476767)
        Me.ComboModsCarpeta.Properties.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboModsCarpeta.Properties.AllowFocused = False
        Me.ComboModsCarpeta.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboModsCarpeta.Properties.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboModsCarpeta.Properties.Appearance.Options.UseFont = True
        Me.ComboModsCarpeta.Properties.Appearance.Options.UseTextOptions = True
        Me.ComboModsCarpeta.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ComboModsCarpeta.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.ComboModsCarpeta.Properties.AppearanceDropDown.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboModsCarpeta.Properties.AppearanceDropDown.Options.UseFont = True
        Me.ComboModsCarpeta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboModsCarpeta.Properties.HighlightedItemStyle = DevExpress.XtraEditors.HighlightStyle.Skinned
        Me.ComboModsCarpeta.Properties.ShowToolTipForTrimmedText = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboModsCarpeta.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ComboModsCarpeta.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboModsCarpeta.Size = New System.Drawing.Size(111, 22)
        Me.ComboModsCarpeta.TabIndex = 4
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton2.Location = New System.Drawing.Point(5, 68)
        Me.SimpleButton2.Margin = New System.Windows.Forms.Padding(0)
        Me.SimpleButton2.Name = Global.StringResolver.GetString(1216402492)
        Me.SimpleButton2.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton2.Size = New System.Drawing.Size(110, 22)
        Me.SimpleButton2.TabIndex = 4
        Me.SimpleButton2.Text = Global.StringResolver.GetString(1216476772)
        '
        'GridControl1
        '
        Me.GridControl1.AllowDrop = True
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.AllowDrop = True
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = Global.StringResolver.GetString(1216359546)
        Me.GridControl1.Size = New System.Drawing.Size(463, 495)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216388870), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216388870), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridView1.ColumnPanelRowHeight = 28
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = Global.StringResolver.GetString(1216358427)
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsSelection.ShowCheckBoxSelectorInPrintExport = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowErrorPanel = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.RowHeight = 28
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn2, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn1.Caption = Global.StringResolver.GetString(1216397460)
        Me.GridColumn1.FieldName = Global.StringResolver.GetString(1216359659)
        Me.GridColumn1.MaxWidth = 32
        Me.GridColumn1.MinWidth = 32
        Me.GridColumn1.Name = Global.StringResolver.GetString(1216468618)
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 32
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = Global.StringResolver.GetString(1216476552)
        Me.GridColumn2.FieldName = Global.StringResolver.GetString(1216359673)
        Me.GridColumn2.Name = Global.StringResolver.GetString(1216467403)
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 340
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.Caption = Global.StringResolver.GetString(1216467692)
        Me.GridColumn3.FieldName = Global.StringResolver.GetString(1216359671)
        Me.GridColumn3.Name = Global.StringResolver.GetString(1216476574)
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 86
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton1.ImageOptions.Image = Global.ImageResources.ShowBlueprints_16x16()
        Me.SimpleButton1.Location = New System.Drawing.Point(419, 65)
        Me.SimpleButton1.Name = Global.StringResolver.GetString(1216402915)
        Me.SimpleButton1.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton1.Size = New System.Drawing.Size(118, 24)
        Me.SimpleButton1.TabIndex = 13
        Me.SimpleButton1.Text = Global.StringResolver.GetString(1216476576)
        '
        'PictureGif
        '
        Me.PictureGif.EditValue = Global.ImageResources.Anim_carga_FormOpInsta_min()
        Me.PictureGif.Location = New System.Drawing.Point(462, 48)
        Me.PictureGif.MenuManager = Me.BarManager1
        Me.PictureGif.Name = Global.StringResolver.GetString(1216476596)
        Me.PictureGif.Properties.AllowFocused = False
        Me.PictureGif.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureGif.Properties.Appearance.Options.UseBackColor = True
        Me.PictureGif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureGif.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureGif.Properties.ShowMenu = False
        Me.PictureGif.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureGif.Size = New System.Drawing.Size(32, 12)
        Me.PictureGif.TabIndex = 16
        Me.PictureGif.Visible = False
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton4.ImageOptions.Image = Global.ImageResources._36_cancelar()
        Me.SimpleButton4.Location = New System.Drawing.Point(419, 149)
        Me.SimpleButton4.Name = Global.StringResolver.GetString(1216401971)
        Me.SimpleButton4.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton4.Size = New System.Drawing.Size(118, 24)
        Me.SimpleButton4.TabIndex = 15
        Me.SimpleButton4.Text = Global.StringResolver.GetString(1216385463)
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton3.ImageOptions.Image = Global.ImageResources.OpenFolder_16x16()
        Me.SimpleButton3.Location = New System.Drawing.Point(419, 107)
        Me.SimpleButton3.Name = Global.StringResolver.GetString(1216402200)
        Me.SimpleButton3.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton3.Size = New System.Drawing.Size(118, 24)
        Me.SimpleButton3.TabIndex = 14
        Me.SimpleButton3.Text = Global.StringResolver.GetString(1216476615)
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Location = New System.Drawing.Point(3, 9)
        Me.PictureEdit1.MenuManager = Me.BarManager1
        Me.PictureEdit1.Name = Global.StringResolver.GetString(1216402838)
        Me.PictureEdit1.Properties.AllowFocused = False
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.ShowMenu = False
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEdit1.Size = New System.Drawing.Size(391, 220)
        Me.PictureEdit1.TabIndex = 12
        '
        'GalleryControl1
        '
        Me.GalleryControl1.Controls.Add(Me.GalleryControlClient2)
        Me.GalleryControl1.Gallery.AllowMarqueeSelection = True
        Me.GalleryControl1.Gallery.Appearance.GroupCaption.Options.UseFont = True
        Me.GalleryControl1.Gallery.Appearance.ItemCaptionAppearance.Hovered.Options.UseFont = True
        Me.GalleryControl1.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseFont = True
        Me.GalleryControl1.Gallery.Appearance.ItemCaptionAppearance.Pressed.Options.UseFont = True
        Me.GalleryControl1.Gallery.ContentHorzAlignment = DevExpress.Utils.HorzAlignment.Center
        GalleryItemGroup1.Caption = Global.StringResolver.GetString(1216476653)
        GalleryItemGroup1.CaptionAlignment = DevExpress.XtraBars.Ribbon.GalleryItemGroupCaptionAlignment.Center
        GalleryItem1.Caption = Global.StringResolver.GetString(1216476664)
        GalleryItem2.Caption = Global.StringResolver.GetString(1216476660)
        GalleryItem3.Caption = Global.StringResolver.GetString(1216476416)
        GalleryItem4.Caption = Global.StringResolver.GetString(1216476444)
        GalleryItem5.Caption = Global.StringResolver.GetString(1216476456)
        GalleryItemGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem1, GalleryItem2, GalleryItem3, GalleryItem4, GalleryItem5})
        Me.GalleryControl1.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup1})
        Me.GalleryControl1.Gallery.ImageSize = New System.Drawing.Size(80, 45)
        Me.GalleryControl1.Gallery.ItemAutoSizeMode = DevExpress.XtraBars.Ribbon.Gallery.GalleryItemAutoSizeMode.Vertical
        Me.GalleryControl1.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        Me.GalleryControl1.Gallery.ItemSize = New System.Drawing.Size(114, 0)
        Me.GalleryControl1.Gallery.OptionsImageLoad.AnimationType = DevExpress.Utils.ImageContentAnimationType.None
        Me.GalleryControl1.Gallery.OptionsImageLoad.AsyncLoad = True
        Me.GalleryControl1.Gallery.ScrollMode = DevExpress.XtraBars.Ribbon.Gallery.GalleryScrollMode.Smooth
        Me.GalleryControl1.Gallery.ScrollSpeed = 2.0!
        Me.GalleryControl1.Gallery.ShowGroupCaption = False
        Me.GalleryControl1.Gallery.ShowItemText = True
        Me.GalleryControl1.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.GalleryControl1.Location = New System.Drawing.Point(0, 237)
        Me.GalleryControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.GalleryControl1.Name = Global.StringResolver.GetString(1216356525)
        Me.GalleryControl1.Size = New System.Drawing.Size(583, 258)
        Me.GalleryControl1.StyleController = Me.LayoutControl10
        Me.GalleryControl1.TabIndex = 10
        Me.GalleryControl1.Text = Global.StringResolver.GetString(1216356525)
        '
        'GalleryControlClient2
        '
        Me.GalleryControlClient2.GalleryControl = Me.GalleryControl1
        Me.GalleryControlClient2.Location = New System.Drawing.Point(2, 2)
        Me.GalleryControlClient2.Size = New System.Drawing.Size(579, 254)
        '
        'LayoutControl10
        '
        Me.LayoutControl10.Controls.Add(Me.GalleryControl1)
        Me.LayoutControl10.Controls.Add(Me.LayoutControl9)
        Me.LayoutControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl10.Name = Global.StringResolver.GetString(1216476452)
        Me.LayoutControl10.Root = Me.LayoutControlGroup9
        Me.LayoutControl10.Size = New System.Drawing.Size(583, 495)
        Me.LayoutControl10.TabIndex = 188
        Me.LayoutControl10.Text = Global.StringResolver.GetString(1216476452)
        '
        'LayoutControl9
        '
        Me.LayoutControl9.Controls.Add(Me.GroupControl3)
        Me.LayoutControl9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl9.Name = Global.StringResolver.GetString(1216476490)
        Me.LayoutControl9.Root = Me.LayoutControlGroup8
        Me.LayoutControl9.Size = New System.Drawing.Size(583, 237)
        Me.LayoutControl9.TabIndex = 187
        Me.LayoutControl9.Text = Global.StringResolver.GetString(1216476490)
        '
        'GroupControl3
        '
        Me.GroupControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControl3.Controls.Add(Me.PictureEdit1)
        Me.GroupControl3.Controls.Add(Me.SimpleButton1)
        Me.GroupControl3.Controls.Add(Me.SimpleButton3)
        Me.GroupControl3.Controls.Add(Me.SimpleButton4)
        Me.GroupControl3.Controls.Add(Me.PictureGif)
        Me.GroupControl3.Location = New System.Drawing.Point(21, 0)
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupControl3.MaximumSize = New System.Drawing.Size(540, 237)
        Me.GroupControl3.Name = Global.StringResolver.GetString(1216476497)
        Me.GroupControl3.ShowCaption = False
        Me.GroupControl3.Size = New System.Drawing.Size(540, 237)
        Me.GroupControl3.TabIndex = 186
        Me.GroupControl3.Tag = ""
        Me.GroupControl3.Text = Global.StringResolver.GetString(1216476497)
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup8.GroupBordersVisible = False
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16})
        Me.LayoutControlGroup8.Name = Global.StringResolver.GetString(1216476517)
        Me.LayoutControlGroup8.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(583, 237)
        Me.LayoutControlGroup8.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.ContentHorzAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem16.ContentVertAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControlItem16.Control = Me.GroupControl3
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem16.Name = Global.StringResolver.GetString(1216408599)
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(583, 237)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup9.GroupBordersVisible = False
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItem18})
        Me.LayoutControlGroup9.Name = Global.StringResolver.GetString(1216407845)
        Me.LayoutControlGroup9.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(583, 495)
        Me.LayoutControlGroup9.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.LayoutControl9
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.Name = Global.StringResolver.GetString(1216408625)
        Me.LayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem17.Size = New System.Drawing.Size(583, 237)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.GalleryControl1
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 237)
        Me.LayoutControlItem18.Name = Global.StringResolver.GetString(1216408667)
        Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(583, 258)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'BackgroundWorker2
        '
        Me.BackgroundWorker2.WorkerReportsProgress = True
        Me.BackgroundWorker2.WorkerSupportsCancellation = True
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3, True)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = Global.StringResolver.GetString(1216412885)
        '
        'PopupMenu2
        '
        Me.PopupMenu2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3, True)})
        Me.PopupMenu2.Manager = Me.BarManager1
        Me.PopupMenu2.Name = Global.StringResolver.GetString(1216412636)
        '
        'BackgroundWorker3
        '
        Me.BackgroundWorker3.WorkerReportsProgress = True
        Me.BackgroundWorker3.WorkerSupportsCancellation = True
        '
        'BackgroundWorker4
        '
        Me.BackgroundWorker4.WorkerReportsProgress = True
        Me.BackgroundWorker4.WorkerSupportsCancellation = True
        '
        'BackstageViewControl1
        '
        Me.BackstageViewControl1.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216388870), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewControl1.Appearance.Options.UseFont = True
        Me.BackstageViewControl1.Appearance.Options.UseTextOptions = True
        Me.BackstageViewControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientControl1)
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientControl2)
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientControl3)
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientControl4)
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientControl5)
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientControl6)
        Me.BackstageViewControl1.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216388870), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewTabItem1)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewTabItem2)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewTabItem3)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewTabItem4)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewTabItem5)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewTabItem6)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator2)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewOk)
        Me.BackstageViewControl1.Location = New System.Drawing.Point(0, 0)
        Me.BackstageViewControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.BackstageViewControl1.Name = Global.StringResolver.GetString(1216410049)
        Me.BackstageViewControl1.SelectedTab = Me.BackstageViewTabItem1
        Me.BackstageViewControl1.SelectedTabIndex = 0
        Me.BackstageViewControl1.Size = New System.Drawing.Size(720, 495)
        Me.BackstageViewControl1.TabIndex = 175
        Me.BackstageViewControl1.Text = Global.StringResolver.GetString(1216410049)
        Me.BackstageViewControl1.VisibleInDesignTime = True
        '
        'BackstageViewClientControl1
        '
        Me.BackstageViewClientControl1.AutoSize = True
        Me.BackstageViewClientControl1.Controls.Add(Me.LayoutControl6)
        Me.BackstageViewClientControl1.Location = New System.Drawing.Point(137, 0)
        Me.BackstageViewClientControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.BackstageViewClientControl1.Name = Global.StringResolver.GetString(1216410093)
        Me.BackstageViewClientControl1.Size = New System.Drawing.Size(583, 495)
        Me.BackstageViewClientControl1.TabIndex = 1
        '
        'LayoutControl6
        '
        Me.LayoutControl6.Controls.Add(Me.LayoutControl8)
        Me.LayoutControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl6.Name = Global.StringResolver.GetString(1216476303)
        Me.LayoutControl6.Root = Me.LayoutControlGroup5
        Me.LayoutControl6.Size = New System.Drawing.Size(583, 495)
        Me.LayoutControl6.TabIndex = 176
        Me.LayoutControl6.Text = Global.StringResolver.GetString(1216476303)
        '
        'LayoutControl8
        '
        Me.LayoutControl8.Controls.Add(Me.GroupControl2)
        Me.LayoutControl8.Location = New System.Drawing.Point(34, 0)
        Me.LayoutControl8.Name = Global.StringResolver.GetString(1216476306)
        Me.LayoutControl8.Root = Me.LayoutControlGroup7
        Me.LayoutControl8.Size = New System.Drawing.Size(514, 495)
        Me.LayoutControl8.TabIndex = 4
        Me.LayoutControl8.Text = Global.StringResolver.GetString(1216476306)
        '
        'GroupControl2
        '
        Me.GroupControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControl2.Controls.Add(Me.GroupControl6)
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Controls.Add(Me.ImageDemo)
        Me.GroupControl2.Controls.Add(Me.TextBox1)
        Me.GroupControl2.Controls.Add(Me.GroupControl1)
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupControl2.Name = Global.StringResolver.GetString(1216410803)
        Me.GroupControl2.ShowCaption = False
        Me.GroupControl2.Size = New System.Drawing.Size(514, 495)
        Me.GroupControl2.TabIndex = 175
        Me.GroupControl2.Tag = Global.StringResolver.GetString(1216410823)
        Me.GroupControl2.Text = Global.StringResolver.GetString(1216410803)
        '
        'GroupControl6
        '
        Me.GroupControl6.Controls.Add(Me.BotonRestablecePerfiles)
        Me.GroupControl6.Controls.Add(Me.LabelControl8)
        Me.GroupControl6.Controls.Add(Me.GridControl2)
        Me.GroupControl6.Controls.Add(Me.BotonBorrarPerfil)
        Me.GroupControl6.Location = New System.Drawing.Point(5, 233)
        Me.GroupControl6.Name = Global.StringResolver.GetString(1216476345)
        Me.GroupControl6.ShowCaption = False
        Me.GroupControl6.Size = New System.Drawing.Size(504, 254)
        Me.GroupControl6.TabIndex = 64
        Me.GroupControl6.Text = Global.StringResolver.GetString(1216477198)
        '
        'BotonRestablecePerfiles
        '
        Me.BotonRestablecePerfiles.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonRestablecePerfiles.Appearance.Options.UseFont = True
        Me.BotonRestablecePerfiles.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonRestablecePerfiles.ImageOptions.Image = Global.ImageResources.Rotund()
        Me.BotonRestablecePerfiles.Location = New System.Drawing.Point(109, 222)
        Me.BotonRestablecePerfiles.Name = Global.StringResolver.GetString(1216476365)
        Me.BotonRestablecePerfiles.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.BotonRestablecePerfiles.Size = New System.Drawing.Size(133, 28)
        Me.BotonRestablecePerfiles.StyleController = Me.LayoutControl2
        Me.BotonRestablecePerfiles.TabIndex = 158
        Me.BotonRestablecePerfiles.Text = Global.StringResolver.GetString(1216476395)
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.BotonEliminarCarpeta)
        Me.LayoutControl2.Controls.Add(Me.BotonComprimirCarpeta)
        Me.LayoutControl2.Controls.Add(Me.BotonCopiarCarpeta)
        Me.LayoutControl2.Controls.Add(Me.BotonAbrirCarpeta)
        Me.LayoutControl2.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControl2.Name = Global.StringResolver.GetString(1216387741)
        Me.LayoutControl2.Root = Me.Root
        Me.LayoutControl2.Size = New System.Drawing.Size(579, 69)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = Global.StringResolver.GetString(1216387741)
        '
        'BotonEliminarCarpeta
        '
        Me.BotonEliminarCarpeta.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonEliminarCarpeta.Appearance.Options.UseFont = True
        Me.BotonEliminarCarpeta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonEliminarCarpeta.ImageOptions.Image = Global.ImageResources._36_cancelar()
        Me.BotonEliminarCarpeta.Location = New System.Drawing.Point(339, 38)
        Me.BotonEliminarCarpeta.Name = Global.StringResolver.GetString(1216476404)
        Me.BotonEliminarCarpeta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.BotonEliminarCarpeta.Size = New System.Drawing.Size(178, 22)
        Me.BotonEliminarCarpeta.StyleController = Me.LayoutControl2
        Me.BotonEliminarCarpeta.TabIndex = 16
        Me.BotonEliminarCarpeta.Text = Global.StringResolver.GetString(1216476177)
        '
        'BotonComprimirCarpeta
        '
        Me.BotonComprimirCarpeta.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonComprimirCarpeta.Appearance.Options.UseFont = True
        Me.BotonComprimirCarpeta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonComprimirCarpeta.ImageOptions.Image = Global.ImageResources.folder_zip()
        Me.BotonComprimirCarpeta.Location = New System.Drawing.Point(339, 6)
        Me.BotonComprimirCarpeta.Name = Global.StringResolver.GetString(1216476197)
        Me.BotonComprimirCarpeta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.BotonComprimirCarpeta.Size = New System.Drawing.Size(178, 22)
        Me.BotonComprimirCarpeta.StyleController = Me.LayoutControl2
        Me.BotonComprimirCarpeta.TabIndex = 17
        Me.BotonComprimirCarpeta.Text = Global.StringResolver.GetString(1216476225)
        '
        'BotonCopiarCarpeta
        '
        Me.BotonCopiarCarpeta.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonCopiarCarpeta.Appearance.Options.UseFont = True
        Me.BotonCopiarCarpeta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonCopiarCarpeta.ImageOptions.Image = Global.ImageResources.Copy()
        Me.BotonCopiarCarpeta.Location = New System.Drawing.Point(62, 38)
        Me.BotonCopiarCarpeta.Name = Global.StringResolver.GetString(1216476244)
        Me.BotonCopiarCarpeta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.BotonCopiarCarpeta.Size = New System.Drawing.Size(177, 22)
        Me.BotonCopiarCarpeta.StyleController = Me.LayoutControl2
        Me.BotonCopiarCarpeta.TabIndex = 15
        Me.BotonCopiarCarpeta.Text = Global.StringResolver.GetString(1216476287)
        '
        'BotonAbrirCarpeta
        '
        Me.BotonAbrirCarpeta.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonAbrirCarpeta.Appearance.Options.UseFont = True
        Me.BotonAbrirCarpeta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonAbrirCarpeta.ImageOptions.Image = Global.ImageResources.OpenFolder_16x16()
        Me.BotonAbrirCarpeta.Location = New System.Drawing.Point(62, 6)
        Me.BotonAbrirCarpeta.Name = Global.StringResolver.GetString(1216476035)
        Me.BotonAbrirCarpeta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.BotonAbrirCarpeta.Size = New System.Drawing.Size(177, 22)
        Me.BotonAbrirCarpeta.StyleController = Me.LayoutControl2
        Me.BotonAbrirCarpeta.TabIndex = 14
        Me.BotonAbrirCarpeta.Text = Global.StringResolver.GetString(1216476075)
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6})
        Me.Root.Name = Global.StringResolver.GetString(1216410543)
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(12, 12, 4, 0)
        Me.Root.ShowInCustomizationForm = False
        Me.Root.Size = New System.Drawing.Size(579, 69)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BotonAbrirCarpeta
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = Global.StringResolver.GetString(1216407566)
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(50, 50, 2, 8)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(277, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BotonCopiarCarpeta
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem4.Name = Global.StringResolver.GetString(1216388354)
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(50, 50, 2, 8)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(277, 33)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BotonComprimirCarpeta
        Me.LayoutControlItem5.Location = New System.Drawing.Point(277, 0)
        Me.LayoutControlItem5.Name = Global.StringResolver.GetString(1216408834)
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(50, 50, 2, 8)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(278, 32)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BotonEliminarCarpeta
        Me.LayoutControlItem6.Location = New System.Drawing.Point(277, 32)
        Me.LayoutControlItem6.Name = Global.StringResolver.GetString(1216408884)
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(50, 50, 2, 8)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(278, 33)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl8.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Location = New System.Drawing.Point(144, 3)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.LabelControl8.Name = Global.StringResolver.GetString(1216403190)
        Me.LabelControl8.Size = New System.Drawing.Size(217, 17)
        Me.LabelControl8.TabIndex = 64
        Me.LabelControl8.Tag = Global.StringResolver.GetString(1216400013)
        Me.LabelControl8.Text = Global.StringResolver.GetString(1216476085)
        '
        'BotonBorrarPerfil
        '
        Me.BotonBorrarPerfil.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonBorrarPerfil.Appearance.Options.UseFont = True
        Me.BotonBorrarPerfil.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonBorrarPerfil.Enabled = False
        Me.BotonBorrarPerfil.ImageOptions.Image = Global.ImageResources._36_cancelar()
        Me.BotonBorrarPerfil.Location = New System.Drawing.Point(4, 222)
        Me.BotonBorrarPerfil.Name = Global.StringResolver.GetString(1216476114)
        Me.BotonBorrarPerfil.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.BotonBorrarPerfil.Size = New System.Drawing.Size(99, 28)
        Me.BotonBorrarPerfil.StyleController = Me.LayoutControl2
        Me.BotonBorrarPerfil.TabIndex = 157
        Me.BotonBorrarPerfil.Text = Global.StringResolver.GetString(1216476154)
        '
        'ImageDemo
        '
        Me.ImageDemo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ImageDemo.EditValue = Global.ImageResources._11_min()
        Me.ImageDemo.Location = New System.Drawing.Point(225, 11)
        Me.ImageDemo.Name = Global.StringResolver.GetString(1216356708)
        Me.ImageDemo.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ImageDemo.Properties.Appearance.Options.UseBackColor = True
        Me.ImageDemo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.ImageDemo.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.ImageDemo.Properties.ShowMenu = False
        Me.ImageDemo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.ImageDemo.Size = New System.Drawing.Size(64, 64)
        Me.ImageDemo.TabIndex = 156
        Me.ImageDemo.Tag = ""
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup7.GroupBordersVisible = False
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15})
        Me.LayoutControlGroup7.Name = Global.StringResolver.GetString(1216408718)
        Me.LayoutControlGroup7.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(514, 495)
        Me.LayoutControlGroup7.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.GroupControl2
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem15.Name = Global.StringResolver.GetString(1216408589)
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(514, 495)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup5.GroupBordersVisible = False
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12})
        Me.LayoutControlGroup5.Name = Global.StringResolver.GetString(1216475918)
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 0, 0)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(583, 495)
        Me.LayoutControlGroup5.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.ContentHorzAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem12.ContentVertAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControlItem12.Control = Me.LayoutControl8
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(514, 0)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(514, 24)
        Me.LayoutControlItem12.Name = Global.StringResolver.GetString(1216405916)
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(563, 495)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'BackstageViewClientControl2
        '
        Me.BackstageViewClientControl2.Controls.Add(Me.LayoutControl11)
        Me.BackstageViewClientControl2.Location = New System.Drawing.Point(137, 0)
        Me.BackstageViewClientControl2.Name = Global.StringResolver.GetString(1216408389)
        Me.BackstageViewClientControl2.Size = New System.Drawing.Size(583, 495)
        Me.BackstageViewClientControl2.TabIndex = 2
        '
        'LayoutControl11
        '
        Me.LayoutControl11.Controls.Add(Me.GroupControl4)
        Me.LayoutControl11.Controls.Add(Me.GroupControl5)
        Me.LayoutControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl11.Name = Global.StringResolver.GetString(1216475944)
        Me.LayoutControl11.Root = Me.LayoutControlGroup10
        Me.LayoutControl11.Size = New System.Drawing.Size(583, 495)
        Me.LayoutControl11.TabIndex = 7
        Me.LayoutControl11.Text = Global.StringResolver.GetString(1216475944)
        '
        'GroupControl4
        '
        Me.GroupControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControl4.Controls.Add(Me.GridControl5)
        Me.GroupControl4.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl4.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupControl4.Name = Global.StringResolver.GetString(1216475966)
        Me.GroupControl4.ShowCaption = False
        Me.GroupControl4.Size = New System.Drawing.Size(463, 495)
        Me.GroupControl4.TabIndex = 185
        Me.GroupControl4.Tag = Global.StringResolver.GetString(1216410823)
        Me.GroupControl4.Text = Global.StringResolver.GetString(1216476497)
        '
        'GridControl5
        '
        Me.GridControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl5.Location = New System.Drawing.Point(0, 0)
        Me.GridControl5.MainView = Me.GridView3
        Me.GridControl5.Name = Global.StringResolver.GetString(1216475970)
        Me.GridControl5.Size = New System.Drawing.Size(463, 495)
        Me.GridControl5.TabIndex = 0
        Me.GridControl5.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.Appearance.HeaderPanel.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216388870), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView3.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView3.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView3.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView3.Appearance.Row.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216388870), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView3.Appearance.Row.Options.UseFont = True
        Me.GridView3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridView3.ColumnPanelRowHeight = 28
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6, Me.GridColumn7})
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.GridView3.GridControl = Me.GridControl5
        Me.GridView3.Name = Global.StringResolver.GetString(1216468842)
        Me.GridView3.OptionsBehavior.Editable = False
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsSelection.ShowCheckBoxSelectorInPrintExport = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsView.ShowErrorPanel = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.OptionsView.ShowIndicator = False
        Me.GridView3.RowHeight = 28
        Me.GridView3.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn7, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GridColumn6
        '
        Me.GridColumn6.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn6.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn6.FieldName = Global.StringResolver.GetString(1216359659)
        Me.GridColumn6.MaxWidth = 32
        Me.GridColumn6.MinWidth = 32
        Me.GridColumn6.Name = Global.StringResolver.GetString(1216358497)
        Me.GridColumn6.OptionsColumn.ShowCaption = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        Me.GridColumn6.Width = 32
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = Global.StringResolver.GetString(1216475991)
        Me.GridColumn7.FieldName = Global.StringResolver.GetString(1216359673)
        Me.GridColumn7.Name = Global.StringResolver.GetString(1216358284)
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 1
        Me.GridColumn7.Width = 340
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.SeparatorControl2)
        Me.GroupControl5.Controls.Add(Me.BotonDelForge)
        Me.GroupControl5.Controls.Add(Me.BotonInstallForge)
        Me.GroupControl5.Controls.Add(Me.SeparatorControl1)
        Me.GroupControl5.Location = New System.Drawing.Point(463, 0)
        Me.GroupControl5.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupControl5.Name = Global.StringResolver.GetString(1216476016)
        Me.GroupControl5.ShowCaption = False
        Me.GroupControl5.Size = New System.Drawing.Size(120, 495)
        Me.GroupControl5.TabIndex = 185
        Me.GroupControl5.Tag = Global.StringResolver.GetString(1216410823)
        Me.GroupControl5.Text = Global.StringResolver.GetString(1216476497)
        '
        'SeparatorControl2
        '
        Me.SeparatorControl2.AutoSizeMode = True
        Me.SeparatorControl2.LineAlignment = DevExpress.XtraEditors.Alignment.Center
        Me.SeparatorControl2.Location = New System.Drawing.Point(4, 100)
        Me.SeparatorControl2.Name = Global.StringResolver.GetString(1216475780)
        Me.SeparatorControl2.Size = New System.Drawing.Size(111, 20)
        Me.SeparatorControl2.TabIndex = 177
        '
        'BotonDelForge
        '
        Me.BotonDelForge.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonDelForge.Appearance.Options.UseFont = True
        Me.BotonDelForge.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonDelForge.Enabled = False
        Me.BotonDelForge.ImageOptions.Image = Global.ImageResources._36_cancelar()
        Me.BotonDelForge.Location = New System.Drawing.Point(5, 70)
        Me.BotonDelForge.Margin = New System.Windows.Forms.Padding(0)
        Me.BotonDelForge.Name = Global.StringResolver.GetString(1216475820)
        Me.BotonDelForge.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.BotonDelForge.Size = New System.Drawing.Size(110, 22)
        Me.BotonDelForge.TabIndex = 176
        Me.BotonDelForge.Text = Global.StringResolver.GetString(1216411115)
        '
        'BotonInstallForge
        '
        Me.BotonInstallForge.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonInstallForge.Appearance.Options.UseFont = True
        Me.BotonInstallForge.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonInstallForge.ImageOptions.Image = Global.ImageResources._38_comprim()
        Me.BotonInstallForge.Location = New System.Drawing.Point(5, 36)
        Me.BotonInstallForge.Margin = New System.Windows.Forms.Padding(0)
        Me.BotonInstallForge.Name = Global.StringResolver.GetString(1216475824)
        Me.BotonInstallForge.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.BotonInstallForge.Size = New System.Drawing.Size(110, 22)
        Me.BotonInstallForge.TabIndex = 174
        Me.BotonInstallForge.Text = Global.StringResolver.GetString(1216358900)
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.AutoSizeMode = True
        Me.SeparatorControl1.LineAlignment = DevExpress.XtraEditors.Alignment.Center
        Me.SeparatorControl1.Location = New System.Drawing.Point(4, 9)
        Me.SeparatorControl1.Name = Global.StringResolver.GetString(1216410732)
        Me.SeparatorControl1.Size = New System.Drawing.Size(111, 20)
        Me.SeparatorControl1.TabIndex = 173
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup10.GroupBordersVisible = False
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19, Me.LayoutControlItem20})
        Me.LayoutControlGroup10.Name = Global.StringResolver.GetString(1216409024)
        Me.LayoutControlGroup10.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(583, 495)
        Me.LayoutControlGroup10.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.GroupControl4
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = Global.StringResolver.GetString(1216408793)
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(463, 495)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.GroupControl5
        Me.LayoutControlItem20.Location = New System.Drawing.Point(463, 0)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(120, 0)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(120, 1)
        Me.LayoutControlItem20.Name = Global.StringResolver.GetString(1216408803)
        Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(120, 495)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'BackstageViewClientControl3
        '
        Me.BackstageViewClientControl3.Controls.Add(Me.LayoutControl7)
        Me.BackstageViewClientControl3.Location = New System.Drawing.Point(137, 0)
        Me.BackstageViewClientControl3.Name = Global.StringResolver.GetString(1216407615)
        Me.BackstageViewClientControl3.Size = New System.Drawing.Size(583, 495)
        Me.BackstageViewClientControl3.TabIndex = 3
        '
        'LayoutControl7
        '
        Me.LayoutControl7.Controls.Add(Me.GroupControl32)
        Me.LayoutControl7.Controls.Add(Me.GroupControl31)
        Me.LayoutControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl7.Name = Global.StringResolver.GetString(1216407633)
        Me.LayoutControl7.Root = Me.LayoutControlGroup6
        Me.LayoutControl7.Size = New System.Drawing.Size(583, 495)
        Me.LayoutControl7.TabIndex = 6
        Me.LayoutControl7.Text = Global.StringResolver.GetString(1216407633)
        '
        'GroupControl32
        '
        Me.GroupControl32.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControl32.Controls.Add(Me.GridControl1)
        Me.GroupControl32.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl32.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupControl32.Name = Global.StringResolver.GetString(1216475864)
        Me.GroupControl32.ShowCaption = False
        Me.GroupControl32.Size = New System.Drawing.Size(463, 495)
        Me.GroupControl32.TabIndex = 185
        Me.GroupControl32.Tag = Global.StringResolver.GetString(1216410823)
        Me.GroupControl32.Text = Global.StringResolver.GetString(1216476497)
        '
        'GroupControl31
        '
        Me.GroupControl31.Controls.Add(Me.BotonDev)
        Me.GroupControl31.Controls.Add(Me.SeparatorControl4)
        Me.GroupControl31.Controls.Add(Me.BotonManager)
        Me.GroupControl31.Controls.Add(Me.SeparatorControl3)
        Me.GroupControl31.Controls.Add(Me.BotonDelMod)
        Me.GroupControl31.Controls.Add(Me.BotonDesMod)
        Me.GroupControl31.Controls.Add(Me.BotonActMod)
        Me.GroupControl31.Controls.Add(Me.LabelControl7)
        Me.GroupControl31.Controls.Add(Me.ComboModsCarpeta)
        Me.GroupControl31.Controls.Add(Me.SimpleButton2)
        Me.GroupControl31.Controls.Add(Me.SeparatorControl11)
        Me.GroupControl31.Location = New System.Drawing.Point(463, 0)
        Me.GroupControl31.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupControl31.Name = Global.StringResolver.GetString(1216475887)
        Me.GroupControl31.ShowCaption = False
        Me.GroupControl31.Size = New System.Drawing.Size(120, 495)
        Me.GroupControl31.TabIndex = 185
        Me.GroupControl31.Tag = Global.StringResolver.GetString(1216410823)
        Me.GroupControl31.Text = Global.StringResolver.GetString(1216476497)
        '
        'BotonDev
        '
        Me.BotonDev.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonDev.Appearance.Options.UseFont = True
        Me.BotonDev.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonDev.ImageOptions.Image = Global.ImageResources.bug()
        Me.BotonDev.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BotonDev.Location = New System.Drawing.Point(5, 464)
        Me.BotonDev.Margin = New System.Windows.Forms.Padding(0)
        Me.BotonDev.Name = Global.StringResolver.GetString(1216475890)
        Me.BotonDev.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.BotonDev.Size = New System.Drawing.Size(110, 22)
        Me.BotonDev.TabIndex = 186
        Me.BotonDev.Text = Global.StringResolver.GetString(1216475651)
        '
        'SeparatorControl4
        '
        Me.SeparatorControl4.AutoSizeMode = True
        Me.SeparatorControl4.LineAlignment = DevExpress.XtraEditors.Alignment.Center
        Me.SeparatorControl4.Location = New System.Drawing.Point(4, 443)
        Me.SeparatorControl4.Name = Global.StringResolver.GetString(1216475664)
        Me.SeparatorControl4.Size = New System.Drawing.Size(111, 20)
        Me.SeparatorControl4.TabIndex = 185
        '
        'BotonManager
        '
        Me.BotonManager.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonManager.Appearance.Options.UseFont = True
        Me.BotonManager.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonManager.ImageOptions.Image = Global.ImageResources.package()
        Me.BotonManager.Location = New System.Drawing.Point(5, 296)
        Me.BotonManager.Margin = New System.Windows.Forms.Padding(0)
        Me.BotonManager.Name = Global.StringResolver.GetString(1216475704)
        Me.BotonManager.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.BotonManager.Size = New System.Drawing.Size(110, 22)
        Me.BotonManager.TabIndex = 184
        Me.BotonManager.Text = Global.StringResolver.GetString(1216411760)
        '
        'SeparatorControl3
        '
        Me.SeparatorControl3.AutoSizeMode = True
        Me.SeparatorControl3.LineAlignment = DevExpress.XtraEditors.Alignment.Center
        Me.SeparatorControl3.Location = New System.Drawing.Point(4, 255)
        Me.SeparatorControl3.Name = Global.StringResolver.GetString(1216475725)
        Me.SeparatorControl3.Size = New System.Drawing.Size(111, 20)
        Me.SeparatorControl3.TabIndex = 178
        '
        'BotonDelMod
        '
        Me.BotonDelMod.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonDelMod.Appearance.Options.UseFont = True
        Me.BotonDelMod.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonDelMod.Enabled = False
        Me.BotonDelMod.ImageOptions.Image = Global.ImageResources._36_cancelar()
        Me.BotonDelMod.Location = New System.Drawing.Point(5, 212)
        Me.BotonDelMod.Margin = New System.Windows.Forms.Padding(0)
        Me.BotonDelMod.Name = Global.StringResolver.GetString(1216475733)
        Me.BotonDelMod.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.BotonDelMod.Size = New System.Drawing.Size(110, 22)
        Me.BotonDelMod.TabIndex = 176
        Me.BotonDelMod.Text = Global.StringResolver.GetString(1216477269)
        '
        'BotonDesMod
        '
        Me.BotonDesMod.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonDesMod.Appearance.Options.UseFont = True
        Me.BotonDesMod.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonDesMod.Enabled = False
        Me.BotonDesMod.ImageOptions.Image = Global.ImageResources.ElliStop()
        Me.BotonDesMod.Location = New System.Drawing.Point(5, 182)
        Me.BotonDesMod.Margin = New System.Windows.Forms.Padding(0)
        Me.BotonDesMod.Name = Global.StringResolver.GetString(1216475751)
        Me.BotonDesMod.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.BotonDesMod.Size = New System.Drawing.Size(110, 22)
        Me.BotonDesMod.TabIndex = 175
        Me.BotonDesMod.Text = Global.StringResolver.GetString(1216477244)
        '
        'BotonActMod
        '
        Me.BotonActMod.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonActMod.Appearance.Options.UseFont = True
        Me.BotonActMod.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonActMod.Enabled = False
        Me.BotonActMod.ImageOptions.Image = Global.ImageResources.Elli_play()
        Me.BotonActMod.Location = New System.Drawing.Point(5, 152)
        Me.BotonActMod.Margin = New System.Windows.Forms.Padding(0)
        Me.BotonActMod.Name = Global.StringResolver.GetString(1216475529)
        Me.BotonActMod.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.BotonActMod.Size = New System.Drawing.Size(110, 22)
        Me.BotonActMod.TabIndex = 174
        Me.BotonActMod.Text = Global.StringResolver.GetString(1216477251)
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.Location = New System.Drawing.Point(4, 14)
        Me.LabelControl7.Name = Global.StringResolver.GetString(1216402875)
        Me.LabelControl7.Size = New System.Drawing.Size(111, 18)
        Me.LabelControl7.TabIndex = 5
        Me.LabelControl7.Text = Global.StringResolver.GetString(1216475547)
        '
        'SeparatorControl11
        '
        Me.SeparatorControl11.AutoSizeMode = True
        Me.SeparatorControl11.LineAlignment = DevExpress.XtraEditors.Alignment.Center
        Me.SeparatorControl11.Location = New System.Drawing.Point(4, 111)
        Me.SeparatorControl11.Name = Global.StringResolver.GetString(1216475552)
        Me.SeparatorControl11.Size = New System.Drawing.Size(111, 20)
        Me.SeparatorControl11.TabIndex = 173
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup6.GroupBordersVisible = False
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem14})
        Me.LayoutControlGroup6.Name = Global.StringResolver.GetString(1216409024)
        Me.LayoutControlGroup6.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(583, 495)
        Me.LayoutControlGroup6.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.GroupControl32
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = Global.StringResolver.GetString(1216408793)
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(463, 495)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.GroupControl31
        Me.LayoutControlItem14.Location = New System.Drawing.Point(463, 0)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(120, 0)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(120, 1)
        Me.LayoutControlItem14.Name = Global.StringResolver.GetString(1216408803)
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(120, 495)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'BackstageViewClientControl4
        '
        Me.BackstageViewClientControl4.Controls.Add(Me.LayoutControl1)
        Me.BackstageViewClientControl4.Location = New System.Drawing.Point(137, 0)
        Me.BackstageViewClientControl4.Name = Global.StringResolver.GetString(1216406887)
        Me.BackstageViewClientControl4.Size = New System.Drawing.Size(583, 495)
        Me.BackstageViewClientControl4.TabIndex = 4
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.LayoutControl2)
        Me.LayoutControl1.Controls.Add(Me.GridControl3)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = Global.StringResolver.GetString(1216410740)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(583, 495)
        Me.LayoutControl1.TabIndex = 18
        Me.LayoutControl1.Text = Global.StringResolver.GetString(1216410740)
        '
        'GridControl3
        '
        Me.GridControl3.Location = New System.Drawing.Point(2, 75)
        Me.GridControl3.MainView = Me.TileView1
        Me.GridControl3.Name = Global.StringResolver.GetString(1216467331)
        Me.GridControl3.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPictureEdit1})
        Me.GridControl3.Size = New System.Drawing.Size(579, 418)
        Me.GridControl3.TabIndex = 2
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileView1})
        '
        'TileView1
        '
        Me.TileView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column6})
        Me.TileView1.GridControl = Me.GridControl3
        Me.TileView1.Name = Global.StringResolver.GetString(1216359311)
        Me.TileView1.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(12, 8, 12, 8)
        Me.TileView1.OptionsTiles.IndentBetweenGroups = 0
        Me.TileView1.OptionsTiles.IndentBetweenItems = 0
        Me.TileView1.OptionsTiles.ItemSize = New System.Drawing.Size(526, 84)
        Me.TileView1.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.TileView1.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TileView1.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.TileView1.OptionsTiles.RowCount = 0
        TableColumnDefinition1.Length.Value = 95.0R
        TableColumnDefinition2.Length.Value = 218.0R
        TableColumnDefinition3.Length.Value = 180.0R
        Me.TileView1.TileColumns.Add(TableColumnDefinition1)
        Me.TileView1.TileColumns.Add(TableColumnDefinition2)
        Me.TileView1.TileColumns.Add(TableColumnDefinition3)
        Me.TileView1.TileRows.Add(TableRowDefinition3)
        Me.TileView1.TileRows.Add(TableRowDefinition4)
        TableSpan3.RowSpan = 3
        TableSpan6.ColumnIndex = 1
        TableSpan6.ColumnSpan = 2
        Me.TileView1.TileSpans.Add(TableSpan3)
        Me.TileView1.TileSpans.Add(TableSpan6)
        detailCaptionItemElement1.Appearance.Normal.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216388870), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        detailCaptionItemElement1.Appearance.Normal.Options.UseFont = True
        detailCaptionItemElement1.Column = Me.Column1
        detailCaptionItemElement1.ColumnIndex = 1
        detailCaptionItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        detailCaptionItemElement1.Text = Global.StringResolver.GetString(1216359659)
        detailCaptionItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        detailItemElement1.Appearance.Normal.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216385200), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        detailItemElement1.Appearance.Normal.Options.UseFont = True
        detailItemElement1.Column = Me.Column2
        detailItemElement1.ColumnIndex = 1
        detailItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        detailItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        detailItemElement1.RowIndex = 1
        detailItemElement1.Text = Global.StringResolver.GetString(1216359673)
        detailItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        Item2.Appearance.Normal.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216385200), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Item2.Appearance.Normal.Options.UseFont = True
        Item2.Column = Me.Column3
        Item2.ColumnIndex = 2
        Item2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Item2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        Item2.RowIndex = 1
        Item2.Text = Global.StringResolver.GetString(1216359671)
        Item2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        item1.Column = Me.Column6
        item1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        item1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        item1.ImageOptions.ImageSize = New System.Drawing.Size(64, 64)
        item1.Text = Global.StringResolver.GetString(1216359457)
        item1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TileView1.TileTemplate.Add(detailCaptionItemElement1)
        Me.TileView1.TileTemplate.Add(detailItemElement1)
        Me.TileView1.TileTemplate.Add(Item2)
        Me.TileView1.TileTemplate.Add(item1)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Name = Global.StringResolver.GetString(1216359365)
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(583, 495)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl3
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 73)
        Me.LayoutControlItem1.Name = Global.StringResolver.GetString(1216410552)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(583, 422)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.LayoutControl2
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = Global.StringResolver.GetString(1216410563)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(583, 73)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'BackstageViewClientControl5
        '
        Me.BackstageViewClientControl5.Controls.Add(Me.LayoutControl3)
        Me.BackstageViewClientControl5.Location = New System.Drawing.Point(137, 0)
        Me.BackstageViewClientControl5.Name = Global.StringResolver.GetString(1216405515)
        Me.BackstageViewClientControl5.Size = New System.Drawing.Size(583, 495)
        Me.BackstageViewClientControl5.TabIndex = 5
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Controls.Add(Me.LayoutControl4)
        Me.LayoutControl3.Controls.Add(Me.GridControl4)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = Global.StringResolver.GetString(1216409871)
        Me.LayoutControl3.Root = Me.LayoutControlGroup3
        Me.LayoutControl3.Size = New System.Drawing.Size(583, 495)
        Me.LayoutControl3.TabIndex = 19
        Me.LayoutControl3.Text = Global.StringResolver.GetString(1216409871)
        '
        'LayoutControl4
        '
        Me.LayoutControl4.Controls.Add(Me.BotonEliminarRes)
        Me.LayoutControl4.Controls.Add(Me.BotonAbrirCarpetaRes)
        Me.LayoutControl4.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControl4.Name = Global.StringResolver.GetString(1216405549)
        Me.LayoutControl4.Root = Me.LayoutControlGroup2
        Me.LayoutControl4.Size = New System.Drawing.Size(579, 37)
        Me.LayoutControl4.TabIndex = 18
        Me.LayoutControl4.Text = Global.StringResolver.GetString(1216405549)
        '
        'BotonEliminarRes
        '
        Me.BotonEliminarRes.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonEliminarRes.Appearance.Options.UseFont = True
        Me.BotonEliminarRes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonEliminarRes.ImageOptions.Image = Global.ImageResources._36_cancelar()
        Me.BotonEliminarRes.Location = New System.Drawing.Point(342, 6)
        Me.BotonEliminarRes.Name = Global.StringResolver.GetString(1216475595)
        Me.BotonEliminarRes.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.BotonEliminarRes.Size = New System.Drawing.Size(175, 22)
        Me.BotonEliminarRes.StyleController = Me.LayoutControl4
        Me.BotonEliminarRes.TabIndex = 16
        Me.BotonEliminarRes.Text = Global.StringResolver.GetString(1216475600)
        '
        'BotonAbrirCarpetaRes
        '
        Me.BotonAbrirCarpetaRes.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonAbrirCarpetaRes.Appearance.Options.UseFont = True
        Me.BotonAbrirCarpetaRes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BotonAbrirCarpetaRes.ImageOptions.Image = Global.ImageResources.OpenFolder_16x16()
        Me.BotonAbrirCarpetaRes.Location = New System.Drawing.Point(62, 6)
        Me.BotonAbrirCarpetaRes.Name = Global.StringResolver.GetString(1216475644)
        Me.BotonAbrirCarpetaRes.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.BotonAbrirCarpetaRes.Size = New System.Drawing.Size(180, 22)
        Me.BotonAbrirCarpetaRes.StyleController = Me.LayoutControl4
        Me.BotonAbrirCarpetaRes.TabIndex = 14
        Me.BotonAbrirCarpetaRes.Text = Global.StringResolver.GetString(1216475417)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8})
        Me.LayoutControlGroup2.Name = Global.StringResolver.GetString(1216475448)
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(12, 12, 4, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(579, 37)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BotonAbrirCarpetaRes
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = Global.StringResolver.GetString(1216407909)
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(50, 50, 2, 8)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(280, 33)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BotonEliminarRes
        Me.LayoutControlItem8.Location = New System.Drawing.Point(280, 0)
        Me.LayoutControlItem8.Name = Global.StringResolver.GetString(1216407122)
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(50, 50, 2, 8)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(275, 33)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'GridControl4
        '
        Me.GridControl4.Location = New System.Drawing.Point(2, 43)
        Me.GridControl4.MainView = Me.TileView2
        Me.GridControl4.Name = Global.StringResolver.GetString(1216468791)
        Me.GridControl4.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPictureEdit2})
        Me.GridControl4.Size = New System.Drawing.Size(579, 450)
        Me.GridControl4.TabIndex = 2
        Me.GridControl4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileView2})
        '
        'TileView2
        '
        Me.TileView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.TileViewColumn1, Me.TileViewColumn2, Me.TileViewColumn4, Me.TileViewColumn3})
        Me.TileView2.GridControl = Me.GridControl4
        Me.TileView2.Name = Global.StringResolver.GetString(1216475458)
        Me.TileView2.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(12, 8, 12, 8)
        Me.TileView2.OptionsTiles.IndentBetweenGroups = 0
        Me.TileView2.OptionsTiles.IndentBetweenItems = 0
        Me.TileView2.OptionsTiles.ItemSize = New System.Drawing.Size(526, 84)
        Me.TileView2.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.TileView2.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TileView2.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.TileView2.OptionsTiles.RowCount = 0
        TableColumnDefinition4.Length.Value = 86.0R
        TableColumnDefinition5.Length.Value = 409.0R
        TableColumnDefinition6.Length.Value = 7.0R
        Me.TileView2.TileColumns.Add(TableColumnDefinition4)
        Me.TileView2.TileColumns.Add(TableColumnDefinition5)
        Me.TileView2.TileColumns.Add(TableColumnDefinition6)
        Me.TileView2.TileRows.Add(TableRowDefinition5)
        Me.TileView2.TileRows.Add(TableRowDefinition6)
        TableSpan4.RowSpan = 3
        Me.TileView2.TileSpans.Add(TableSpan4)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216388870), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.TileViewColumn1
        TileViewItemElement1.ColumnIndex = 1
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.Text = Global.StringResolver.GetString(1216467595)
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216385200), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.TileViewColumn2
        TileViewItemElement2.ColumnIndex = 1
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.RowIndex = 1
        TileViewItemElement2.Text = Global.StringResolver.GetString(1216467632)
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement3.Column = Me.TileViewColumn4
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.ImageOptions.ImageSize = New System.Drawing.Size(64, 64)
        TileViewItemElement3.Text = Global.StringResolver.GetString(1216467707)
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.Column = Me.TileViewColumn3
        TileViewItemElement4.ColumnIndex = 2
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement4.Text = Global.StringResolver.GetString(1216467654)
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TileView2.TileTemplate.Add(TileViewItemElement1)
        Me.TileView2.TileTemplate.Add(TileViewItemElement2)
        Me.TileView2.TileTemplate.Add(TileViewItemElement3)
        Me.TileView2.TileTemplate.Add(TileViewItemElement4)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem10})
        Me.LayoutControlGroup3.Name = Global.StringResolver.GetString(1216359365)
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(583, 495)
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.GridControl4
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem11.Name = Global.StringResolver.GetString(1216410552)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(583, 454)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.LayoutControl4
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = Global.StringResolver.GetString(1216408927)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(583, 41)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'BackstageViewClientControl6
        '
        Me.BackstageViewClientControl6.Controls.Add(Me.LayoutControl10)
        Me.BackstageViewClientControl6.Location = New System.Drawing.Point(137, 0)
        Me.BackstageViewClientControl6.Name = Global.StringResolver.GetString(1216387963)
        Me.BackstageViewClientControl6.Size = New System.Drawing.Size(583, 495)
        Me.BackstageViewClientControl6.TabIndex = 6
        '
        'BackstageViewTabItem1
        '
        Me.BackstageViewTabItem1.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem1.Appearance.Options.UseFont = True
        Me.BackstageViewTabItem1.AppearanceDisabled.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem1.AppearanceDisabled.Options.UseFont = True
        Me.BackstageViewTabItem1.AppearanceHover.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem1.AppearanceHover.Options.UseFont = True
        Me.BackstageViewTabItem1.AppearanceSelected.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem1.AppearanceSelected.Options.UseFont = True
        Me.BackstageViewTabItem1.Caption = Global.StringResolver.GetString(1216475474)
        Me.BackstageViewTabItem1.ContentControl = Me.BackstageViewClientControl1
        Me.BackstageViewTabItem1.Name = Global.StringResolver.GetString(1216387392)
        Me.BackstageViewTabItem1.Selected = True
        '
        'BackstageViewTabItem2
        '
        Me.BackstageViewTabItem2.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem2.Appearance.Options.UseFont = True
        Me.BackstageViewTabItem2.AppearanceDisabled.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem2.AppearanceDisabled.Options.UseFont = True
        Me.BackstageViewTabItem2.AppearanceHover.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem2.AppearanceHover.Options.UseFont = True
        Me.BackstageViewTabItem2.AppearanceSelected.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem2.AppearanceSelected.Options.UseFont = True
        Me.BackstageViewTabItem2.Caption = Global.StringResolver.GetString(1216475488)
        Me.BackstageViewTabItem2.ContentControl = Me.BackstageViewClientControl2
        Me.BackstageViewTabItem2.Name = Global.StringResolver.GetString(1216387436)
        '
        'BackstageViewTabItem3
        '
        Me.BackstageViewTabItem3.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem3.Appearance.Options.UseFont = True
        Me.BackstageViewTabItem3.AppearanceDisabled.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem3.AppearanceDisabled.Options.UseFont = True
        Me.BackstageViewTabItem3.AppearanceHover.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem3.AppearanceHover.Options.UseFont = True
        Me.BackstageViewTabItem3.AppearanceSelected.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem3.AppearanceSelected.Options.UseFont = True
        Me.BackstageViewTabItem3.Caption = Global.StringResolver.GetString(1216468502)
        Me.BackstageViewTabItem3.ContentControl = Me.BackstageViewClientControl3
        Me.BackstageViewTabItem3.Name = Global.StringResolver.GetString(1216387208)
        '
        'BackstageViewTabItem4
        '
        Me.BackstageViewTabItem4.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem4.Appearance.Options.UseFont = True
        Me.BackstageViewTabItem4.AppearanceDisabled.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem4.AppearanceDisabled.Options.UseFont = True
        Me.BackstageViewTabItem4.AppearanceHover.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem4.AppearanceHover.Options.UseFont = True
        Me.BackstageViewTabItem4.AppearanceSelected.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem4.AppearanceSelected.Options.UseFont = True
        Me.BackstageViewTabItem4.Caption = Global.StringResolver.GetString(1216410922)
        Me.BackstageViewTabItem4.ContentControl = Me.BackstageViewClientControl4
        Me.BackstageViewTabItem4.Name = Global.StringResolver.GetString(1216387234)
        '
        'BackstageViewTabItem5
        '
        Me.BackstageViewTabItem5.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem5.Appearance.Options.UseFont = True
        Me.BackstageViewTabItem5.AppearanceDisabled.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem5.AppearanceDisabled.Options.UseFont = True
        Me.BackstageViewTabItem5.AppearanceHover.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem5.AppearanceHover.Options.UseFont = True
        Me.BackstageViewTabItem5.AppearanceSelected.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem5.AppearanceSelected.Options.UseFont = True
        Me.BackstageViewTabItem5.Caption = Global.StringResolver.GetString(1216475507)
        Me.BackstageViewTabItem5.ContentControl = Me.BackstageViewClientControl5
        Me.BackstageViewTabItem5.Name = Global.StringResolver.GetString(1216387281)
        '
        'BackstageViewTabItem6
        '
        Me.BackstageViewTabItem6.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem6.Appearance.Options.UseFont = True
        Me.BackstageViewTabItem6.AppearanceDisabled.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem6.AppearanceDisabled.Options.UseFont = True
        Me.BackstageViewTabItem6.AppearanceHover.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem6.AppearanceHover.Options.UseFont = True
        Me.BackstageViewTabItem6.AppearanceSelected.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewTabItem6.AppearanceSelected.Options.UseFont = True
        Me.BackstageViewTabItem6.Caption = Global.StringResolver.GetString(1216475264)
        Me.BackstageViewTabItem6.ContentControl = Me.BackstageViewClientControl6
        Me.BackstageViewTabItem6.Name = Global.StringResolver.GetString(1216387325)
        '
        'BackstageViewItemSeparator2
        '
        Me.BackstageViewItemSeparator2.Name = Global.StringResolver.GetString(1216387176)
        '
        'BackstageViewOk
        '
        Me.BackstageViewOk.Appearance.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewOk.Appearance.Options.UseFont = True
        Me.BackstageViewOk.AppearanceDisabled.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewOk.AppearanceDisabled.Options.UseFont = True
        Me.BackstageViewOk.AppearanceHover.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewOk.AppearanceHover.Options.UseFont = True
        Me.BackstageViewOk.AppearancePressed.Font = New System.Drawing.Font(Global.StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackstageViewOk.AppearancePressed.Options.UseFont = True
        Me.BackstageViewOk.Caption = Global.StringResolver.GetString(1216475282)
        Me.BackstageViewOk.ImageOptions.ItemNormal.Image = Global.ImageResources.save()
        Me.BackstageViewOk.Name = Global.StringResolver.GetString(1216475313)
        '
        'BackgroundWorker5
        '
        Me.BackgroundWorker5.WorkerReportsProgress = True
        Me.BackgroundWorker5.WorkerSupportsCancellation = True
        '
        'BackgroundWorker6
        '
        Me.BackgroundWorker6.WorkerReportsProgress = True
        Me.BackgroundWorker6.WorkerSupportsCancellation = True
        '
        'BackgroundWorker7
        '
        Me.BackgroundWorker7.WorkerReportsProgress = True
        Me.BackgroundWorker7.WorkerSupportsCancellation = True
        '
        'BackgroundWorker8
        '
        Me.BackgroundWorker8.WorkerReportsProgress = True
        Me.BackgroundWorker8.WorkerSupportsCancellation = True
        '
        'BackgroundWorker9
        '
        Me.BackgroundWorker9.WorkerReportsProgress = True
        Me.BackgroundWorker9.WorkerSupportsCancellation = True
        '
        'LayoutControl5
        '
        Me.LayoutControl5.Controls.Add(Me.BackstageViewControl1)
        Me.LayoutControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl5.Name = Global.StringResolver.GetString(1216475335)
        Me.LayoutControl5.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(997, 243, 650, 400)
        Me.LayoutControl5.Root = Me.LayoutControlGroup4
        Me.LayoutControl5.Size = New System.Drawing.Size(720, 495)
        Me.LayoutControl5.TabIndex = 180
        Me.LayoutControl5.Text = Global.StringResolver.GetString(1216475335)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup4.GroupBordersVisible = False
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.LayoutControlGroup4.Name = Global.StringResolver.GetString(1216410543)
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(720, 495)
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BackstageViewControl1
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(100, 20)
        Me.LayoutControlItem9.Name = Global.StringResolver.GetString(1216408877)
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(720, 495)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'BackgroundWorker10
        '
        Me.BackgroundWorker10.WorkerReportsProgress = True
        Me.BackgroundWorker10.WorkerSupportsCancellation = True
        '
        'PopupMenu3
        '
        Me.PopupMenu3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4)})
        Me.PopupMenu3.Manager = Me.BarManager1
        Me.PopupMenu3.Name = Global.StringResolver.GetString(1216410602)
        '
        'BackgroundWorker11
        '
        Me.BackgroundWorker11.WorkerReportsProgress = True
        Me.BackgroundWorker11.WorkerSupportsCancellation = True
        '
        'BackgroundWorker12
        '
        Me.BackgroundWorker12.WorkerReportsProgress = True
        Me.BackgroundWorker12.WorkerSupportsCancellation = True
        '
        'BackgroundDev
        '
        Me.BackgroundDev.WorkerReportsProgress = True
        Me.BackgroundDev.WorkerSupportsCancellation = True
        '
        'BgCargaMods
        '
        Me.BgCargaMods.WorkerReportsProgress = True
        Me.BgCargaMods.WorkerSupportsCancellation = True
        '
        'FormOpInsta
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(720, 495)
        Me.Controls.Add(Me.LayoutControl5)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.DoubleBuffered = True
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.IconOptions.Icon = CType(resources.GetObject(Global.StringResolver.GetString(1216475370)), System.Drawing.Icon)
        Me.IconOptions.Image = Global.ImageResources.Marcap()
        Me.IconOptions.LargeImage = Global.ImageResources.LARGEMarcap()
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(760, 527)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(730, 527)
        Me.Name = Global.StringResolver.GetString(1216475151)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = ""
        Me.Text = Global.StringResolver.GetString(1216475153)
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GifNumeroMover.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboNumeroMover.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboModsCarpeta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureGif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GalleryControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GalleryControl1.ResumeLayout(False)
        CType(Me.LayoutControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl10.ResumeLayout(False)
        CType(Me.LayoutControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl9.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackstageViewControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BackstageViewControl1.ResumeLayout(False)
        Me.BackstageViewControl1.PerformLayout()
        Me.BackstageViewClientControl1.ResumeLayout(False)
        CType(Me.LayoutControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl6.ResumeLayout(False)
        CType(Me.LayoutControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl8.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BackstageViewClientControl2.ResumeLayout(False)
        CType(Me.LayoutControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl11.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BackstageViewClientControl3.ResumeLayout(False)
        CType(Me.LayoutControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl7.ResumeLayout(False)
        CType(Me.GroupControl32, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl32.ResumeLayout(False)
        CType(Me.GroupControl31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl31.ResumeLayout(False)
        CType(Me.SeparatorControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BackstageViewClientControl4.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BackstageViewClientControl5.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl4.ResumeLayout(False)
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BackstageViewClientControl6.ResumeLayout(False)
        CType(Me.LayoutControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl5.ResumeLayout(False)
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
