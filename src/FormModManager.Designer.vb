Partial Class FormModManager
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TileViewTileColumns1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileViewTileColumns2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileViewTileColumns3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileViewTileColumns4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileViewTileRows1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewTileRows2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewTileRows3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan10 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan2 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement10 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement9 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement7 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement8 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement11 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormModManager))
        Me.Column1 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.Column2 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.Column3 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.Column4 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.Column5 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.Column6 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.Column7 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.Column8 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.GridControl4 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemPictureEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.RepositoryItemProgressBar2 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.TileView1 = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.PictureEdit2 = New DevExpress.XtraEditors.PictureEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PictureInstancia = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBox3 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEdit2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker()
        Me.NavigationFrame1 = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TileViewColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemPictureEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.TileViewColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TileViewColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TileViewColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TileViewColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TileViewColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TileViewColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemPictureEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.PictureMod = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelWebMod = New DevExpress.XtraEditors.LabelControl()
        Me.LabelAutorMod = New DevExpress.XtraEditors.LabelControl()
        Me.LabelNombreMod = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NavigationPage3 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl11 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl12 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ImageListTipoFiles = New System.Windows.Forms.ImageList(Me.components)
        Me.BackgroundWorker4 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker5 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker6 = New System.ComponentModel.BackgroundWorker()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BackgroundWorker7 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker8 = New System.ComponentModel.BackgroundWorker()
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PictureInstancia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBox3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.ComboBoxEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationFrame1.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        Me.NavigationPage2.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.PictureMod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage3.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl12.SuspendLayout()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'Column1
        Me.Column1.Caption = StringResolver.GetString(1216359659)
        Me.Column1.FieldName = StringResolver.GetString(1216359659)
        Me.Column1.Name = StringResolver.GetString(1216359659)
        Me.Column1.Visible = True
        Me.Column1.VisibleIndex = 0
        'Column2
        Me.Column2.Caption = StringResolver.GetString(1216359673)
        Me.Column2.FieldName = StringResolver.GetString(1216359673)
        Me.Column2.Name = StringResolver.GetString(1216359673)
        Me.Column2.Visible = True
        Me.Column2.VisibleIndex = 1
        'Column3
        Me.Column3.Caption = StringResolver.GetString(1216359671)
        Me.Column3.FieldName = StringResolver.GetString(1216359671)
        Me.Column3.Name = StringResolver.GetString(1216359671)
        Me.Column3.Visible = True
        Me.Column3.VisibleIndex = 2
        'Column4
        Me.Column4.Caption = StringResolver.GetString(1216359429)
        Me.Column4.FieldName = StringResolver.GetString(1216359429)
        Me.Column4.Name = StringResolver.GetString(1216359429)
        Me.Column4.Visible = True
        Me.Column4.VisibleIndex = 3
        'Column5
        Me.Column5.Caption = StringResolver.GetString(1216359443)
        Me.Column5.FieldName = StringResolver.GetString(1216359443)
        Me.Column5.Name = StringResolver.GetString(1216359443)
        Me.Column5.Visible = True
        Me.Column5.VisibleIndex = 4
        'Column6
        Me.Column6.Caption = StringResolver.GetString(1216359457)
        Me.Column6.ColumnEdit = Me.RepositoryItemPictureEdit1
        Me.Column6.FieldName = StringResolver.GetString(1216359457)
        Me.Column6.Name = StringResolver.GetString(1216359457)
        Me.Column6.Visible = True
        Me.Column6.VisibleIndex = 5
        'RepositoryItemPictureEdit1
        Me.RepositoryItemPictureEdit1.Name = StringResolver.GetString(1216359487)
        'Column7
        Me.Column7.Caption = StringResolver.GetString(1216359518)
        Me.Column7.FieldName = StringResolver.GetString(1216359518)
        Me.Column7.Name = StringResolver.GetString(1216359518)
        Me.Column7.Visible = True
        Me.Column7.VisibleIndex = 6
        'Column8
        Me.Column8.Caption = StringResolver.GetString(1216359532)
        Me.Column8.FieldName = StringResolver.GetString(1216359532)
        Me.Column8.Name = StringResolver.GetString(1216359532)
        Me.Column8.Visible = True
        Me.Column8.VisibleIndex = 7
        'LayoutControl1
        Me.LayoutControl1.Controls.Add(Me.PanelControl4)
        Me.LayoutControl1.Controls.Add(Me.XtraTabControl1)
        Me.LayoutControl1.Controls.Add(Me.PanelControl3)
        Me.LayoutControl1.Controls.Add(Me.PanelControl2)
        Me.LayoutControl1.Controls.Add(Me.PanelControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = StringResolver.GetString(1216410740)
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1133, 193, 650, 400)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(804, 501)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = StringResolver.GetString(1216410740)
        'PanelControl4
        Me.PanelControl4.Controls.Add(Me.GridControl4)
        Me.PanelControl4.Location = New System.Drawing.Point(0, 70)
        Me.PanelControl4.Name = StringResolver.GetString(1216468771)
        Me.PanelControl4.Size = New System.Drawing.Size(220, 431)
        Me.PanelControl4.TabIndex = 0
        'GridControl4
        Me.GridControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl4.Location = New System.Drawing.Point(2, 2)
        Me.GridControl4.MainView = Me.GridView3
        Me.GridControl4.Name = StringResolver.GetString(1216468791)
        Me.GridControl4.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPictureEdit4, Me.RepositoryItemProgressBar2, Me.RepositoryItemImageEdit1})
        Me.GridControl4.Size = New System.Drawing.Size(216, 427)
        Me.GridControl4.TabIndex = 2
        Me.GridControl4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        'GridView3
        Me.GridView3.Appearance.HeaderPanel.Font = New System.Drawing.Font(StringResolver.GetString(1216388870), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView3.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView3.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView3.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView3.Appearance.Row.Font = New System.Drawing.Font(StringResolver.GetString(1216468824), 9.0!)
        Me.GridView3.Appearance.Row.Options.UseFont = True
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.GridView3.GridControl = Me.GridControl4
        Me.GridView3.Name = StringResolver.GetString(1216468842)
        Me.GridView3.OptionsBehavior.Editable = False
        Me.GridView3.OptionsEditForm.ShowOnDoubleClick = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsEditForm.ShowOnEnterKey = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsFilter.AllowColumnMRUFilterList = False
        Me.GridView3.OptionsFilter.AllowFilterEditor = False
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.OptionsView.ShowIndicator = False
        Me.GridView3.RowHeight = 28
        'GridColumn1
        Me.GridColumn1.Caption = StringResolver.GetString(1216468858)
        Me.GridColumn1.FieldName = StringResolver.GetString(1216359659)
        Me.GridColumn1.Name = StringResolver.GetString(1216468618)
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        'RepositoryItemPictureEdit4
        Me.RepositoryItemPictureEdit4.Name = StringResolver.GetString(1216468636)
        'RepositoryItemProgressBar2
        Me.RepositoryItemProgressBar2.Name = StringResolver.GetString(1216468671)
        Me.RepositoryItemProgressBar2.ShowTitle = True
        'RepositoryItemImageEdit1
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = StringResolver.GetString(1216468702)
        Me.RepositoryItemImageEdit1.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        'XtraTabControl1
        Me.XtraTabControl1.AppearancePage.Header.Font = New System.Drawing.Font(StringResolver.GetString(1216468824), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabControl1.AppearancePage.Header.Options.UseFont = True
        Me.XtraTabControl1.AppearancePage.Header.Options.UseTextOptions = True
        Me.XtraTabControl1.AppearancePage.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.XtraTabControl1.AppearancePage.Header.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.XtraTabControl1.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[True]
        Me.XtraTabControl1.Location = New System.Drawing.Point(220, 70)
        Me.XtraTabControl1.Name = StringResolver.GetString(1216468735)
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.ShowHeaderFocus = DevExpress.Utils.DefaultBoolean.[False]
        Me.XtraTabControl1.Size = New System.Drawing.Size(584, 431)
        Me.XtraTabControl1.TabIndex = 6
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3})
        'XtraTabPage1
        Me.XtraTabPage1.Controls.Add(Me.GridControl1)
        Me.XtraTabPage1.Name = StringResolver.GetString(1216468485)
        Me.XtraTabPage1.Size = New System.Drawing.Size(578, 401)
        Me.XtraTabPage1.Text = StringResolver.GetString(1216468502)
        'GridControl1
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.TileView1
        Me.GridControl1.Name = StringResolver.GetString(1216359546)
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPictureEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(578, 401)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileView1})
        'TileView1
        Me.TileView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8})
        Me.TileView1.GridControl = Me.GridControl1
        Me.TileView1.Name = StringResolver.GetString(1216359311)
        Me.TileView1.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(12, 8, 12, 8)
        Me.TileView1.OptionsTiles.IndentBetweenGroups = 0
        Me.TileView1.OptionsTiles.IndentBetweenItems = 0
        Me.TileView1.OptionsTiles.ItemSize = New System.Drawing.Size(526, 80)
        Me.TileView1.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.TileView1.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TileView1.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.TileView1.OptionsTiles.RowCount = 0
        TileViewTileColumns1.Length.Value = 97.0R
        TileViewTileColumns2.Length.Value = 11.0R
        TileViewTileColumns3.Length.Value = 214.0R
        TileViewTileColumns4.Length.Value = 180.0R
        Me.TileView1.TileColumns.Add(TileViewTileColumns1)
        Me.TileView1.TileColumns.Add(TileViewTileColumns2)
        Me.TileView1.TileColumns.Add(TileViewTileColumns3)
        Me.TileView1.TileColumns.Add(TileViewTileColumns4)
        Me.TileView1.TileRows.Add(TileViewTileRows1)
        Me.TileView1.TileRows.Add(TileViewTileRows2)
        Me.TileView1.TileRows.Add(TileViewTileRows3)
        TableSpan10.RowSpan = 3
        TableSpan2.ColumnIndex = 2
        TableSpan2.ColumnSpan = 2
        TableSpan2.RowIndex = 1
        Me.TileView1.TileSpans.Add(TableSpan10)
        Me.TileView1.TileSpans.Add(TableSpan2)
        TileViewItemElement10.Appearance.Normal.Font = New System.Drawing.Font(StringResolver.GetString(1216468824), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement10.Appearance.Normal.Options.UseFont = True
        TileViewItemElement10.Column = Me.Column1
        TileViewItemElement10.ColumnIndex = 2
        TileViewItemElement10.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement10.Text = StringResolver.GetString(1216359659)
        TileViewItemElement10.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font(StringResolver.GetString(1216468824), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.Column2
        TileViewItemElement1.ColumnIndex = 3
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomOutside
        TileViewItemElement1.Text = StringResolver.GetString(1216359673)
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement1.TextLocation = New System.Drawing.Point(20, 0)
        TileViewItemElement5.Appearance.Normal.Font = New System.Drawing.Font(StringResolver.GetString(1216468824), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement5.Appearance.Normal.Options.UseFont = True
        TileViewItemElement5.Column = Me.Column3
        TileViewItemElement5.ColumnIndex = 2
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomOutside
        TileViewItemElement5.RowIndex = 1
        TileViewItemElement5.Text = StringResolver.GetString(1216359671)
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement9.Appearance.Normal.Font = New System.Drawing.Font(StringResolver.GetString(1216468824), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement9.Appearance.Normal.Options.UseFont = True
        TileViewItemElement9.Column = Me.Column4
        TileViewItemElement9.ColumnIndex = 2
        TileViewItemElement9.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement9.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomOutside
        TileViewItemElement9.RowIndex = 2
        TileViewItemElement9.Text = StringResolver.GetString(1216359429)
        TileViewItemElement9.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement9.TextLocation = New System.Drawing.Point(20, 0)
        TileViewItemElement6.Appearance.Normal.Font = New System.Drawing.Font(StringResolver.GetString(1216468824), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement6.Appearance.Normal.Options.UseFont = True
        TileViewItemElement6.Column = Me.Column5
        TileViewItemElement6.ColumnIndex = 3
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomOutside
        TileViewItemElement6.RowIndex = 2
        TileViewItemElement6.Text = StringResolver.GetString(1216359443)
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement6.TextLocation = New System.Drawing.Point(20, 0)
        TileViewItemElement2.Column = Me.Column6
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomOutside
        TileViewItemElement2.ImageOptions.ImageSize = New System.Drawing.Size(62, 62)
        TileViewItemElement2.Text = StringResolver.GetString(1216359457)
        TileViewItemElement3.Column = Me.Column7
        TileViewItemElement3.ColumnIndex = 1
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomOutside
        TileViewItemElement3.Text = StringResolver.GetString(1216359518)
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.TextVisible = False
        TileViewItemElement4.Column = Me.Column8
        TileViewItemElement4.ColumnIndex = 1
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomOutside
        TileViewItemElement4.RowIndex = 1
        TileViewItemElement4.Text = StringResolver.GetString(1216359532)
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.TextVisible = False
        TileViewItemElement7.ColumnIndex = 2
        TileViewItemElement7.ImageOptions.Image = ImageResources.TileIcon1()
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement7.RowIndex = 2
        TileViewItemElement7.Text = StringResolver.GetString(1216468515)
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement7.TextVisible = False
        TileViewItemElement8.ColumnIndex = 3
        TileViewItemElement8.ImageOptions.Image = ImageResources.TileIcon2()
        TileViewItemElement8.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement8.Text = StringResolver.GetString(1216468535)
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement8.TextVisible = False
        TileViewItemElement11.ColumnIndex = 3
        TileViewItemElement11.ImageOptions.Image = ImageResources.TileIcon3()
        TileViewItemElement11.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement11.RowIndex = 2
        TileViewItemElement11.Text = StringResolver.GetString(1216468551)
        TileViewItemElement11.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement11.TextVisible = False
        Me.TileView1.TileTemplate.Add(TileViewItemElement10)
        Me.TileView1.TileTemplate.Add(TileViewItemElement1)
        Me.TileView1.TileTemplate.Add(TileViewItemElement5)
        Me.TileView1.TileTemplate.Add(TileViewItemElement9)
        Me.TileView1.TileTemplate.Add(TileViewItemElement6)
        Me.TileView1.TileTemplate.Add(TileViewItemElement2)
        Me.TileView1.TileTemplate.Add(TileViewItemElement3)
        Me.TileView1.TileTemplate.Add(TileViewItemElement4)
        Me.TileView1.TileTemplate.Add(TileViewItemElement7)
        Me.TileView1.TileTemplate.Add(TileViewItemElement8)
        Me.TileView1.TileTemplate.Add(TileViewItemElement11)
        'XtraTabPage2
        Me.XtraTabPage2.Controls.Add(Me.PictureEdit1)
        Me.XtraTabPage2.Name = StringResolver.GetString(1216468567)
        Me.XtraTabPage2.Size = New System.Drawing.Size(578, 401)
        Me.XtraTabPage2.Text = StringResolver.GetString(1216468600)
        'PictureEdit1
        Me.PictureEdit1.EditValue = ImageResources.loadingupdate()
        Me.PictureEdit1.Location = New System.Drawing.Point(67, 70)
        Me.PictureEdit1.MenuManager = Me.BarManager1
        Me.PictureEdit1.Name = StringResolver.GetString(1216402838)
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Size = New System.Drawing.Size(445, 260)
        Me.PictureEdit1.TabIndex = 0
        'BarManager1
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2, Me.BarStaticItem1})
        Me.BarManager1.MaxItemId = 5
        'barDockControlTop
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(804, 0)
        'barDockControlBottom
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 501)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(804, 0)
        'barDockControlLeft
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 501)
        'barDockControlRight
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(804, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 501)
        'BarButtonItem1
        Me.BarButtonItem1.Caption = StringResolver.GetString(1216468367)
        Me.BarButtonItem1.Id = 2
        Me.BarButtonItem1.ItemAppearance.Normal.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarButtonItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem1.Name = StringResolver.GetString(1216468372)
        'BarButtonItem2
        Me.BarButtonItem2.Caption = StringResolver.GetString(1216468411)
        Me.BarButtonItem2.Id = 3
        Me.BarButtonItem2.ImageOptions.Image = ImageResources.profile_16x16()
        Me.BarButtonItem2.ItemAppearance.Normal.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarButtonItem2.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem2.Name = StringResolver.GetString(1216412617)
        'BarStaticItem1
        Me.BarStaticItem1.Caption = StringResolver.GetString(1216468431)
        Me.BarStaticItem1.Id = 4
        Me.BarStaticItem1.ItemAppearance.Normal.Font = New System.Drawing.Font(StringResolver.GetString(1216403439), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarStaticItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem1.Name = StringResolver.GetString(1216468438)
        'XtraTabPage3
        Me.XtraTabPage3.Controls.Add(Me.PictureEdit2)
        Me.XtraTabPage3.Name = StringResolver.GetString(1216468477)
        Me.XtraTabPage3.Size = New System.Drawing.Size(578, 401)
        Me.XtraTabPage3.Text = StringResolver.GetString(1216410922)
        'PictureEdit2
        Me.PictureEdit2.EditValue = ImageResources.loadingupdate()
        Me.PictureEdit2.Location = New System.Drawing.Point(67, 70)
        Me.PictureEdit2.MenuManager = Me.BarManager1
        Me.PictureEdit2.Name = StringResolver.GetString(1216402678)
        Me.PictureEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit2.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit2.Size = New System.Drawing.Size(445, 260)
        Me.PictureEdit2.TabIndex = 1
        'PanelControl3
        Me.PanelControl3.Appearance.Options.UseTextOptions = True
        Me.PanelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PanelControl3.Controls.Add(Me.PictureInstancia)
        Me.PanelControl3.Controls.Add(Me.LabelControl1)
        Me.PanelControl3.Controls.Add(Me.ComboBox3)
        Me.PanelControl3.Location = New System.Drawing.Point(128, 0)
        Me.PanelControl3.Name = StringResolver.GetString(1216468238)
        Me.PanelControl3.Size = New System.Drawing.Size(379, 70)
        Me.PanelControl3.TabIndex = 5
        'PictureInstancia
        Me.PictureInstancia.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureInstancia.EditValue = ImageResources.InstanceImage()
        Me.PictureInstancia.Location = New System.Drawing.Point(299, 6)
        Me.PictureInstancia.Name = StringResolver.GetString(1216468242)
        Me.PictureInstancia.Properties.AllowFocused = False
        Me.PictureInstancia.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureInstancia.Properties.Appearance.Options.UseBackColor = True
        Me.PictureInstancia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureInstancia.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureInstancia.Properties.ShowMenu = False
        Me.PictureInstancia.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureInstancia.Size = New System.Drawing.Size(58, 58)
        Me.PictureInstancia.TabIndex = 171
        'LabelControl1
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403439), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisWord
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(19, 7)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.LabelControl1.Name = StringResolver.GetString(1216403274)
        Me.LabelControl1.Size = New System.Drawing.Size(262, 21)
        Me.LabelControl1.TabIndex = 60
        Me.LabelControl1.Tag = StringResolver.GetString(1216400013)
        Me.LabelControl1.Text = StringResolver.GetString(1216468283)
        'ComboBox3
        Me.ComboBox3.Location = New System.Drawing.Point(19, 33)
        Me.ComboBox3.Name = StringResolver.GetString(1216408142)
        Me.ComboBox3.Properties.AllowFocused = False
        Me.ComboBox3.Properties.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.Properties.Appearance.Options.UseFont = True
        Me.ComboBox3.Properties.Appearance.Options.UseTextOptions = True
        Me.ComboBox3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ComboBox3.Properties.AppearanceDropDown.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.Properties.AppearanceDropDown.Options.UseFont = True
        Me.ComboBox3.Properties.AutoComplete = False
        Me.ComboBox3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBox3.Properties.DropDownRows = 15
        Me.ComboBox3.Properties.Items.AddRange(New Object() {StringResolver.GetString(1216468295)})
        Me.ComboBox3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBox3.Size = New System.Drawing.Size(262, 22)
        Me.ComboBox3.TabIndex = 47
        'PanelControl2
        Me.PanelControl2.Appearance.Options.UseTextOptions = True
        Me.PanelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Controls.Add(Me.ComboBoxEdit2)
        Me.PanelControl2.Controls.Add(Me.TextEdit1)
        Me.PanelControl2.Location = New System.Drawing.Point(507, 0)
        Me.PanelControl2.Name = StringResolver.GetString(1216468104)
        Me.PanelControl2.Size = New System.Drawing.Size(297, 70)
        Me.PanelControl2.TabIndex = 4
        'LabelControl2
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl2.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisWord
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(6, 40)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.LabelControl2.Name = StringResolver.GetString(1216403121)
        Me.LabelControl2.Size = New System.Drawing.Size(101, 22)
        Me.LabelControl2.TabIndex = 61
        Me.LabelControl2.Tag = StringResolver.GetString(1216400013)
        Me.LabelControl2.Text = StringResolver.GetString(1216468124)
        'ComboBoxEdit2
        Me.ComboBoxEdit2.Location = New System.Drawing.Point(110, 41)
        Me.ComboBoxEdit2.Name = StringResolver.GetString(1216468128)
        Me.ComboBoxEdit2.Properties.AllowFocused = False
        Me.ComboBoxEdit2.Properties.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxEdit2.Properties.Appearance.Options.UseFont = True
        Me.ComboBoxEdit2.Properties.Appearance.Options.UseTextOptions = True
        Me.ComboBoxEdit2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ComboBoxEdit2.Properties.AppearanceDropDown.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxEdit2.Properties.AppearanceDropDown.Options.UseFont = True
        Me.ComboBoxEdit2.Properties.AutoComplete = False
        Me.ComboBoxEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit2.Properties.DropDownRows = 20
        Me.ComboBoxEdit2.Properties.Items.AddRange(New Object() {StringResolver.GetString(1216468148), StringResolver.GetString(1216468164), StringResolver.GetString(1216468179), StringResolver.GetString(1216468219), StringResolver.GetString(1216467969), StringResolver.GetString(1216468001), StringResolver.GetString(1216358208), StringResolver.GetString(1216468030), StringResolver.GetString(1216468043), StringResolver.GetString(1216468039), StringResolver.GetString(1216468065), StringResolver.GetString(1216468085), StringResolver.GetString(1216467842), StringResolver.GetString(1216467881), StringResolver.GetString(1216467879), StringResolver.GetString(1216467894), StringResolver.GetString(1216467921)})
        Me.ComboBoxEdit2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEdit2.Size = New System.Drawing.Size(165, 22)
        Me.ComboBoxEdit2.TabIndex = 61
        'TextEdit1
        Me.TextEdit1.Location = New System.Drawing.Point(22, 11)
        Me.TextEdit1.Name = StringResolver.GetString(1216470822)
        Me.TextEdit1.Properties.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit1.Properties.Appearance.Options.UseFont = True
        Me.TextEdit1.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TextEdit1.Size = New System.Drawing.Size(253, 22)
        Me.TextEdit1.TabIndex = 0
        Me.TextEdit1.Tag = StringResolver.GetString(1216467937)
        'PanelControl1
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = StringResolver.GetString(1216467964)
        Me.PanelControl1.Size = New System.Drawing.Size(128, 70)
        Me.PanelControl1.TabIndex = 2
        'SimpleButton1
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.AutoWidthInLayoutControl = True
        Me.SimpleButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton1.ImageOptions.Image = ImageResources.refresh_16x16()
        Me.SimpleButton1.Location = New System.Drawing.Point(16, 15)
        Me.SimpleButton1.Name = StringResolver.GetString(1216402915)
        Me.SimpleButton1.Size = New System.Drawing.Size(93, 39)
        Me.SimpleButton1.TabIndex = 0
        Me.SimpleButton1.Text = StringResolver.GetString(1216467712)
        'LayoutControlGroup1
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem3, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = StringResolver.GetString(1216410543)
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(804, 501)
        Me.LayoutControlGroup1.TextVisible = False
        'LayoutControlItem5
        Me.LayoutControlItem5.Control = Me.XtraTabControl1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(220, 70)
        Me.LayoutControlItem5.Name = StringResolver.GetString(1216408834)
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(584, 431)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        'LayoutControlItem2
        Me.LayoutControlItem2.Control = Me.PanelControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 70)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(128, 70)
        Me.LayoutControlItem2.Name = StringResolver.GetString(1216410563)
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(128, 70)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        'LayoutControlItem4
        Me.LayoutControlItem4.Control = Me.PanelControl3
        Me.LayoutControlItem4.Location = New System.Drawing.Point(128, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 70)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(379, 70)
        Me.LayoutControlItem4.Name = StringResolver.GetString(1216388354)
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(379, 70)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        'LayoutControlItem3
        Me.LayoutControlItem3.Control = Me.PanelControl2
        Me.LayoutControlItem3.Location = New System.Drawing.Point(507, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 70)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(1, 70)
        Me.LayoutControlItem3.Name = StringResolver.GetString(1216407566)
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(297, 70)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        'LayoutControlItem1
        Me.LayoutControlItem1.Control = Me.PanelControl4
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 70)
        Me.LayoutControlItem1.Name = StringResolver.GetString(1216410552)
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(220, 431)
        Me.LayoutControlItem1.Tag = StringResolver.GetString(1216467743)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        'BackgroundWorker1
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        'BackgroundWorker2
        Me.BackgroundWorker2.WorkerReportsProgress = True
        Me.BackgroundWorker2.WorkerSupportsCancellation = True
        'BackgroundWorker3
        Me.BackgroundWorker3.WorkerReportsProgress = True
        Me.BackgroundWorker3.WorkerSupportsCancellation = True
        'NavigationFrame1
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage1)
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage2)
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage3)
        Me.NavigationFrame1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationFrame1.Location = New System.Drawing.Point(0, 0)
        Me.NavigationFrame1.Name = StringResolver.GetString(1216467749)
        Me.NavigationFrame1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2, Me.NavigationPage3})
        Me.NavigationFrame1.SelectedPage = Me.NavigationPage1
        Me.NavigationFrame1.Size = New System.Drawing.Size(804, 501)
        Me.NavigationFrame1.TabIndex = 2
        Me.NavigationFrame1.Text = StringResolver.GetString(1216467749)
        Me.NavigationFrame1.TransitionAnimationProperties.FrameInterval = 6000
        Me.NavigationFrame1.TransitionType = DevExpress.Utils.Animation.Transitions.Slide
        'NavigationPage1
        Me.NavigationPage1.Controls.Add(Me.LayoutControl1)
        Me.NavigationPage1.Name = StringResolver.GetString(1216467786)
        Me.NavigationPage1.Size = New System.Drawing.Size(804, 501)
        'NavigationPage2
        Me.NavigationPage2.Controls.Add(Me.LayoutControl2)
        Me.NavigationPage2.Name = StringResolver.GetString(1216467792)
        Me.NavigationPage2.Size = New System.Drawing.Size(804, 501)
        'LayoutControl2
        Me.LayoutControl2.Controls.Add(Me.GridControl2)
        Me.LayoutControl2.Controls.Add(Me.PanelControl5)
        Me.LayoutControl2.Controls.Add(Me.PanelControl6)
        Me.LayoutControl2.Controls.Add(Me.PanelControl7)
        Me.LayoutControl2.Controls.Add(Me.PanelControl8)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = StringResolver.GetString(1216387741)
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1133, 193, 650, 400)
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(804, 501)
        Me.LayoutControl2.TabIndex = 2
        Me.LayoutControl2.Text = StringResolver.GetString(1216387741)
        'GridControl2
        Me.GridControl2.Location = New System.Drawing.Point(0, 70)
        Me.GridControl2.MainView = Me.GridView1
        Me.GridControl2.Name = StringResolver.GetString(1216467814)
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPictureEdit2})
        Me.GridControl2.Size = New System.Drawing.Size(804, 376)
        Me.GridControl2.TabIndex = 0
        Me.GridControl2.ToolTipController = Me.ToolTipController1
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        'GridView1
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font(StringResolver.GetString(1216388870), 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font(StringResolver.GetString(1216468824), 9.0!)
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.TileViewColumn1, Me.TileViewColumn2, Me.TileViewColumn3, Me.TileViewColumn4, Me.TileViewColumn5, Me.TileViewColumn6, Me.TileViewColumn7})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView1.GridControl = Me.GridControl2
        Me.GridView1.Name = StringResolver.GetString(1216358427)
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsEditForm.ShowOnDoubleClick = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsEditForm.ShowOnEnterKey = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.RowHeight = 36
        Me.GridView1.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        'TileViewColumn1
        Me.TileViewColumn1.Caption = StringResolver.GetString(1216358484)
        Me.TileViewColumn1.ColumnEdit = Me.RepositoryItemPictureEdit2
        Me.TileViewColumn1.FieldName = StringResolver.GetString(1216359659)
        Me.TileViewColumn1.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.TileViewColumn1.MinWidth = 60
        Me.TileViewColumn1.Name = StringResolver.GetString(1216467595)
        Me.TileViewColumn1.Visible = True
        Me.TileViewColumn1.VisibleIndex = 0
        Me.TileViewColumn1.Width = 60
        'RepositoryItemPictureEdit2
        Me.RepositoryItemPictureEdit2.Name = StringResolver.GetString(1216467601)
        'TileViewColumn2
        Me.TileViewColumn2.AppearanceCell.Font = New System.Drawing.Font(StringResolver.GetString(1216388870), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TileViewColumn2.AppearanceCell.Options.UseFont = True
        Me.TileViewColumn2.AppearanceCell.Options.UseTextOptions = True
        Me.TileViewColumn2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TileViewColumn2.Caption = StringResolver.GetString(1216399243)
        Me.TileViewColumn2.FieldName = StringResolver.GetString(1216359673)
        Me.TileViewColumn2.MinWidth = 300
        Me.TileViewColumn2.Name = StringResolver.GetString(1216467632)
        Me.TileViewColumn2.Visible = True
        Me.TileViewColumn2.VisibleIndex = 1
        Me.TileViewColumn2.Width = 300
        'TileViewColumn3
        Me.TileViewColumn3.Caption = StringResolver.GetString(1216359671)
        Me.TileViewColumn3.FieldName = StringResolver.GetString(1216359671)
        Me.TileViewColumn3.Name = StringResolver.GetString(1216467654)
        Me.TileViewColumn3.Width = 87
        'TileViewColumn4
        Me.TileViewColumn4.AppearanceCell.Font = New System.Drawing.Font(StringResolver.GetString(1216388870), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TileViewColumn4.AppearanceCell.Options.UseFont = True
        Me.TileViewColumn4.AppearanceCell.Options.UseTextOptions = True
        Me.TileViewColumn4.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TileViewColumn4.Caption = StringResolver.GetString(1216467692)
        Me.TileViewColumn4.FieldName = StringResolver.GetString(1216359429)
        Me.TileViewColumn4.MinWidth = 100
        Me.TileViewColumn4.Name = StringResolver.GetString(1216467707)
        Me.TileViewColumn4.Visible = True
        Me.TileViewColumn4.VisibleIndex = 2
        Me.TileViewColumn4.Width = 100
        'TileViewColumn5
        Me.TileViewColumn5.AppearanceCell.Font = New System.Drawing.Font(StringResolver.GetString(1216388870), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TileViewColumn5.AppearanceCell.Options.UseFont = True
        Me.TileViewColumn5.AppearanceCell.Options.UseTextOptions = True
        Me.TileViewColumn5.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TileViewColumn5.Caption = StringResolver.GetString(1216467457)
        Me.TileViewColumn5.FieldName = StringResolver.GetString(1216359443)
        Me.TileViewColumn5.MinWidth = 110
        Me.TileViewColumn5.Name = StringResolver.GetString(1216467487)
        Me.TileViewColumn5.Visible = True
        Me.TileViewColumn5.VisibleIndex = 3
        Me.TileViewColumn5.Width = 110
        'TileViewColumn6
        Me.TileViewColumn6.AppearanceCell.Font = New System.Drawing.Font(StringResolver.GetString(1216388870), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TileViewColumn6.AppearanceCell.Options.UseFont = True
        Me.TileViewColumn6.AppearanceCell.Options.UseTextOptions = True
        Me.TileViewColumn6.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TileViewColumn6.Caption = StringResolver.GetString(1216467493)
        Me.TileViewColumn6.FieldName = StringResolver.GetString(1216359457)
        Me.TileViewColumn6.MinWidth = 100
        Me.TileViewColumn6.Name = StringResolver.GetString(1216467507)
        Me.TileViewColumn6.Visible = True
        Me.TileViewColumn6.VisibleIndex = 4
        Me.TileViewColumn6.Width = 100
        'TileViewColumn7
        Me.TileViewColumn7.AppearanceCell.Font = New System.Drawing.Font(StringResolver.GetString(1216388870), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TileViewColumn7.AppearanceCell.Options.UseFont = True
        Me.TileViewColumn7.AppearanceCell.Options.UseTextOptions = True
        Me.TileViewColumn7.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TileViewColumn7.Caption = StringResolver.GetString(1216467545)
        Me.TileViewColumn7.FieldName = StringResolver.GetString(1216359518)
        Me.TileViewColumn7.MinWidth = 105
        Me.TileViewColumn7.Name = StringResolver.GetString(1216467561)
        Me.TileViewColumn7.Visible = True
        Me.TileViewColumn7.VisibleIndex = 5
        Me.TileViewColumn7.Width = 110
        'ToolTipController1
        Me.ToolTipController1.AutoPopDelay = 3000
        Me.ToolTipController1.CloseOnClick = DevExpress.Utils.DefaultBoolean.[True]
        'PanelControl5
        Me.PanelControl5.Controls.Add(Me.GridControl3)
        Me.PanelControl5.Location = New System.Drawing.Point(0, 446)
        Me.PanelControl5.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelControl5.Name = StringResolver.GetString(1216467583)
        Me.PanelControl5.Size = New System.Drawing.Size(804, 55)
        Me.PanelControl5.TabIndex = 0
        'GridControl3
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl3.Location = New System.Drawing.Point(2, 2)
        Me.GridControl3.MainView = Me.GridView2
        Me.GridControl3.Margin = New System.Windows.Forms.Padding(0)
        Me.GridControl3.Name = StringResolver.GetString(1216467331)
        Me.GridControl3.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPictureEdit3, Me.RepositoryItemProgressBar1})
        Me.GridControl3.Size = New System.Drawing.Size(800, 51)
        Me.GridControl3.TabIndex = 1
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        'GridView2
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font(StringResolver.GetString(1216388870), 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font(StringResolver.GetString(1216468824), 9.0!)
        Me.GridView2.Appearance.Row.Options.UseFont = True
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4, Me.GridColumn2, Me.GridColumn5})
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.GridView2.GridControl = Me.GridControl3
        Me.GridView2.Name = StringResolver.GetString(1216467348)
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsEditForm.ShowOnDoubleClick = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsEditForm.ShowOnEnterKey = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsFilter.AllowColumnMRUFilterList = False
        Me.GridView2.OptionsFilter.AllowFilterEditor = False
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView2.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.RowHeight = 28
        Me.GridView2.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        'GridColumn4
        Me.GridColumn4.AppearanceCell.Font = New System.Drawing.Font(StringResolver.GetString(1216388870), 9.0!)
        Me.GridColumn4.AppearanceCell.Options.UseFont = True
        Me.GridColumn4.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn4.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn4.Caption = StringResolver.GetString(1216358484)
        Me.GridColumn4.FieldName = StringResolver.GetString(1216359429)
        Me.GridColumn4.MinWidth = 120
        Me.GridColumn4.Name = StringResolver.GetString(1216358457)
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        Me.GridColumn4.Width = 120
        'GridColumn2
        Me.GridColumn2.AppearanceCell.Font = New System.Drawing.Font(StringResolver.GetString(1216388870), 9.0!)
        Me.GridColumn2.AppearanceCell.Options.UseFont = True
        Me.GridColumn2.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumn2.Caption = StringResolver.GetString(1216467364)
        Me.GridColumn2.FieldName = StringResolver.GetString(1216359673)
        Me.GridColumn2.MinWidth = 380
        Me.GridColumn2.Name = StringResolver.GetString(1216467403)
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 400
        'GridColumn5
        Me.GridColumn5.AppearanceCell.Font = New System.Drawing.Font(StringResolver.GetString(1216388870), 9.0!)
        Me.GridColumn5.AppearanceCell.Options.UseFont = True
        Me.GridColumn5.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn5.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn5.Caption = StringResolver.GetString(1216467421)
        Me.GridColumn5.ColumnEdit = Me.RepositoryItemProgressBar1
        Me.GridColumn5.FieldName = StringResolver.GetString(1216359443)
        Me.GridColumn5.MinWidth = 110
        Me.GridColumn5.Name = StringResolver.GetString(1216358466)
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 2
        Me.GridColumn5.Width = 261
        'RepositoryItemProgressBar1
        Me.RepositoryItemProgressBar1.Name = StringResolver.GetString(1216411854)
        Me.RepositoryItemProgressBar1.ShowTitle = True
        'RepositoryItemPictureEdit3
        Me.RepositoryItemPictureEdit3.Name = StringResolver.GetString(1216467434)
        'PanelControl6
        Me.PanelControl6.Appearance.Options.UseTextOptions = True
        Me.PanelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PanelControl6.Controls.Add(Me.PictureMod)
        Me.PanelControl6.Controls.Add(Me.LabelWebMod)
        Me.PanelControl6.Controls.Add(Me.LabelAutorMod)
        Me.PanelControl6.Controls.Add(Me.LabelNombreMod)
        Me.PanelControl6.Location = New System.Drawing.Point(128, 0)
        Me.PanelControl6.Name = StringResolver.GetString(1216467213)
        Me.PanelControl6.Size = New System.Drawing.Size(451, 70)
        Me.PanelControl6.TabIndex = 5
        'PictureMod
        Me.PictureMod.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureMod.Location = New System.Drawing.Point(55, 5)
        Me.PictureMod.Name = StringResolver.GetString(1216467217)
        Me.PictureMod.Properties.AllowFocused = False
        Me.PictureMod.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureMod.Properties.Appearance.Options.UseBackColor = True
        Me.PictureMod.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureMod.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureMod.Properties.ShowMenu = False
        Me.PictureMod.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureMod.Size = New System.Drawing.Size(126, 60)
        Me.PictureMod.TabIndex = 172
        'LabelWebMod
        Me.LabelWebMod.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWebMod.Appearance.Options.UseFont = True
        Me.LabelWebMod.Appearance.Options.UseTextOptions = True
        Me.LabelWebMod.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelWebMod.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisWord
        Me.LabelWebMod.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelWebMod.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelWebMod.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelWebMod.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelWebMod.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelWebMod.ImageOptions.Image = ImageResources.Globe_16x16()
        Me.LabelWebMod.Location = New System.Drawing.Point(357, 39)
        Me.LabelWebMod.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.LabelWebMod.Name = StringResolver.GetString(1216467232)
        Me.LabelWebMod.Size = New System.Drawing.Size(88, 22)
        Me.LabelWebMod.TabIndex = 64
        Me.LabelWebMod.Tag = StringResolver.GetString(1216400013)
        Me.LabelWebMod.Text = StringResolver.GetString(1216467250)
        'LabelAutorMod
        Me.LabelAutorMod.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAutorMod.Appearance.Options.UseFont = True
        Me.LabelAutorMod.Appearance.Options.UseTextOptions = True
        Me.LabelAutorMod.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelAutorMod.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisWord
        Me.LabelAutorMod.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelAutorMod.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelAutorMod.Location = New System.Drawing.Point(187, 39)
        Me.LabelAutorMod.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.LabelAutorMod.Name = StringResolver.GetString(1216467266)
        Me.LabelAutorMod.Size = New System.Drawing.Size(157, 22)
        Me.LabelAutorMod.TabIndex = 62
        Me.LabelAutorMod.Tag = StringResolver.GetString(1216400013)
        Me.LabelAutorMod.Text = StringResolver.GetString(1216398629)
        'LabelNombreMod
        Me.LabelNombreMod.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNombreMod.Appearance.Options.UseFont = True
        Me.LabelNombreMod.Appearance.Options.UseTextOptions = True
        Me.LabelNombreMod.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelNombreMod.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisWord
        Me.LabelNombreMod.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelNombreMod.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelNombreMod.Location = New System.Drawing.Point(187, 10)
        Me.LabelNombreMod.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.LabelNombreMod.Name = StringResolver.GetString(1216467286)
        Me.LabelNombreMod.Size = New System.Drawing.Size(258, 22)
        Me.LabelNombreMod.TabIndex = 60
        Me.LabelNombreMod.Tag = StringResolver.GetString(1216400013)
        Me.LabelNombreMod.Text = StringResolver.GetString(1216398629)
        'PanelControl7
        Me.PanelControl7.Appearance.Options.UseTextOptions = True
        Me.PanelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PanelControl7.Controls.Add(Me.LabelControl4)
        Me.PanelControl7.Controls.Add(Me.ComboBoxEdit1)
        Me.PanelControl7.Location = New System.Drawing.Point(579, 0)
        Me.PanelControl7.Name = StringResolver.GetString(1216467325)
        Me.PanelControl7.Size = New System.Drawing.Size(225, 70)
        Me.PanelControl7.TabIndex = 4
        'LabelControl4
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl4.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisWord
        Me.LabelControl4.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(40, 7)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.LabelControl4.Name = StringResolver.GetString(1216402811)
        Me.LabelControl4.Size = New System.Drawing.Size(147, 21)
        Me.LabelControl4.TabIndex = 61
        Me.LabelControl4.Tag = StringResolver.GetString(1216400013)
        Me.LabelControl4.Text = StringResolver.GetString(1216467073)
        'ComboBoxEdit1
        Me.ComboBoxEdit1.EditValue = ""
        Me.ComboBoxEdit1.Location = New System.Drawing.Point(40, 33)
        Me.ComboBoxEdit1.Name = StringResolver.GetString(1216467113)
        Me.ComboBoxEdit1.Properties.AllowFocused = False
        Me.ComboBoxEdit1.Properties.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxEdit1.Properties.Appearance.Options.UseFont = True
        Me.ComboBoxEdit1.Properties.Appearance.Options.UseTextOptions = True
        Me.ComboBoxEdit1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ComboBoxEdit1.Properties.AppearanceDropDown.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxEdit1.Properties.AppearanceDropDown.Options.UseFont = True
        Me.ComboBoxEdit1.Properties.AutoComplete = False
        Me.ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit1.Properties.DropDownRows = 12
        Me.ComboBoxEdit1.Properties.Items.AddRange(New Object() {StringResolver.GetString(1216467133), StringResolver.GetString(1216467144), StringResolver.GetString(1216467143), StringResolver.GetString(1216467154), StringResolver.GetString(1216467169), StringResolver.GetString(1216467196), StringResolver.GetString(1216466953), StringResolver.GetString(1216466973), StringResolver.GetString(1216466984), StringResolver.GetString(1216466983), StringResolver.GetString(1216466992), StringResolver.GetString(1216467012), StringResolver.GetString(1216467027), StringResolver.GetString(1216467054), StringResolver.GetString(1216467069), StringResolver.GetString(1216466824), StringResolver.GetString(1216466821), StringResolver.GetString(1216466857), StringResolver.GetString(1216466852), StringResolver.GetString(1216466867), StringResolver.GetString(1216466892), StringResolver.GetString(1216466896), StringResolver.GetString(1216466927), StringResolver.GetString(1216466938), StringResolver.GetString(1216466935), StringResolver.GetString(1216466715), StringResolver.GetString(1216466710), StringResolver.GetString(1216466725), StringResolver.GetString(1216466750), StringResolver.GetString(1216466754), StringResolver.GetString(1216466769), StringResolver.GetString(1216466796), StringResolver.GetString(1216466809), StringResolver.GetString(1216466573), StringResolver.GetString(1216466585), StringResolver.GetString(1216466581), StringResolver.GetString(1216466593), StringResolver.GetString(1216466621), StringResolver.GetString(1216466615), StringResolver.GetString(1216466648), StringResolver.GetString(1216466644), StringResolver.GetString(1216466656), StringResolver.GetString(1216466684), StringResolver.GetString(1216466440), StringResolver.GetString(1216466436), StringResolver.GetString(1216466448), StringResolver.GetString(1216466476), StringResolver.GetString(1216466488), StringResolver.GetString(1216466484), StringResolver.GetString(1216466510), StringResolver.GetString(1216466515), StringResolver.GetString(1216466542), StringResolver.GetString(1216466554), StringResolver.GetString(1216466550), StringResolver.GetString(1216466306), StringResolver.GetString(1216466334), StringResolver.GetString(1216466346), StringResolver.GetString(1216466342), StringResolver.GetString(1216358350)})
        Me.ComboBoxEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEdit1.Size = New System.Drawing.Size(147, 22)
        Me.ComboBoxEdit1.TabIndex = 47
        'PanelControl8
        Me.PanelControl8.Controls.Add(Me.SimpleButton3)
        Me.PanelControl8.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl8.Name = StringResolver.GetString(1216466354)
        Me.PanelControl8.Size = New System.Drawing.Size(128, 70)
        Me.PanelControl8.TabIndex = 2
        'SimpleButton3
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.AutoWidthInLayoutControl = True
        Me.SimpleButton3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton3.ImageOptions.Image = ImageResources.save_16x16()
        Me.SimpleButton3.Location = New System.Drawing.Point(16, 15)
        Me.SimpleButton3.Name = StringResolver.GetString(1216402200)
        Me.SimpleButton3.Size = New System.Drawing.Size(93, 39)
        Me.SimpleButton3.TabIndex = 0
        Me.SimpleButton3.Text = StringResolver.GetString(1216466374)
        'LayoutControlGroup2
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem6})
        Me.LayoutControlGroup2.Name = StringResolver.GetString(1216410543)
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(804, 501)
        Me.LayoutControlGroup2.TextVisible = False
        'LayoutControlItem7
        Me.LayoutControlItem7.Control = Me.PanelControl8
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 70)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(128, 70)
        Me.LayoutControlItem7.Name = StringResolver.GetString(1216410563)
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(128, 70)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Tag = StringResolver.GetString(1216466391)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        'LayoutControlItem8
        Me.LayoutControlItem8.Control = Me.PanelControl6
        Me.LayoutControlItem8.Location = New System.Drawing.Point(128, 0)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(0, 70)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(451, 70)
        Me.LayoutControlItem8.Name = StringResolver.GetString(1216388354)
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(451, 70)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Tag = StringResolver.GetString(1216466428)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        'LayoutControlItem9
        Me.LayoutControlItem9.Control = Me.PanelControl7
        Me.LayoutControlItem9.Location = New System.Drawing.Point(579, 0)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(0, 70)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(225, 70)
        Me.LayoutControlItem9.Name = StringResolver.GetString(1216407566)
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(225, 70)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Tag = StringResolver.GetString(1216466176)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        'LayoutControlItem10
        Me.LayoutControlItem10.Control = Me.PanelControl5
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 446)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(0, 55)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(1, 55)
        Me.LayoutControlItem10.Name = StringResolver.GetString(1216410552)
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(804, 55)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        'LayoutControlItem6
        Me.LayoutControlItem6.Control = Me.GridControl2
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 70)
        Me.LayoutControlItem6.Name = StringResolver.GetString(1216408884)
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(804, 376)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        'NavigationPage3
        Me.NavigationPage3.Controls.Add(Me.LayoutControl3)
        Me.NavigationPage3.Name = StringResolver.GetString(1216466223)
        Me.NavigationPage3.Size = New System.Drawing.Size(804, 501)
        'LayoutControl3
        Me.LayoutControl3.Controls.Add(Me.WebBrowser1)
        Me.LayoutControl3.Controls.Add(Me.PanelControl10)
        Me.LayoutControl3.Controls.Add(Me.PanelControl11)
        Me.LayoutControl3.Controls.Add(Me.PanelControl12)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = StringResolver.GetString(1216409871)
        Me.LayoutControl3.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1133, 193, 650, 400)
        Me.LayoutControl3.Root = Me.LayoutControlGroup3
        Me.LayoutControl3.Size = New System.Drawing.Size(804, 501)
        Me.LayoutControl3.TabIndex = 3
        Me.LayoutControl3.Text = StringResolver.GetString(1216409871)
        'WebBrowser1
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 70)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = StringResolver.GetString(1216466229)
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(804, 431)
        Me.WebBrowser1.TabIndex = 0
        'PanelControl10
        Me.PanelControl10.Appearance.Options.UseTextOptions = True
        Me.PanelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PanelControl10.Location = New System.Drawing.Point(128, 0)
        Me.PanelControl10.Name = StringResolver.GetString(1216466247)
        Me.PanelControl10.Size = New System.Drawing.Size(451, 70)
        Me.PanelControl10.TabIndex = 5
        'PanelControl11
        Me.PanelControl11.Appearance.Options.UseTextOptions = True
        Me.PanelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PanelControl11.Location = New System.Drawing.Point(579, 0)
        Me.PanelControl11.Name = StringResolver.GetString(1216466282)
        Me.PanelControl11.Size = New System.Drawing.Size(225, 70)
        Me.PanelControl11.TabIndex = 4
        'PanelControl12
        Me.PanelControl12.Controls.Add(Me.SimpleButton2)
        Me.PanelControl12.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl12.Name = StringResolver.GetString(1216466289)
        Me.PanelControl12.Size = New System.Drawing.Size(128, 70)
        Me.PanelControl12.TabIndex = 2
        'SimpleButton2
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font(StringResolver.GetString(1216403447), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.AutoWidthInLayoutControl = True
        Me.SimpleButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton2.ImageOptions.Image = ImageResources.save_16x16()
        Me.SimpleButton2.Location = New System.Drawing.Point(16, 15)
        Me.SimpleButton2.Name = StringResolver.GetString(1216402492)
        Me.SimpleButton2.Size = New System.Drawing.Size(93, 39)
        Me.SimpleButton2.TabIndex = 0
        Me.SimpleButton2.Text = StringResolver.GetString(1216466374)
        'LayoutControlGroup3
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14})
        Me.LayoutControlGroup3.Name = StringResolver.GetString(1216410543)
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(804, 501)
        Me.LayoutControlGroup3.TextVisible = False
        'LayoutControlItem11
        Me.LayoutControlItem11.Control = Me.PanelControl12
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(0, 70)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(128, 70)
        Me.LayoutControlItem11.Name = StringResolver.GetString(1216410563)
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(128, 70)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Tag = StringResolver.GetString(1216466391)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        'LayoutControlItem12
        Me.LayoutControlItem12.Control = Me.PanelControl10
        Me.LayoutControlItem12.Location = New System.Drawing.Point(128, 0)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 70)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(451, 70)
        Me.LayoutControlItem12.Name = StringResolver.GetString(1216388354)
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(451, 70)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Tag = StringResolver.GetString(1216466428)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        'LayoutControlItem13
        Me.LayoutControlItem13.Control = Me.PanelControl11
        Me.LayoutControlItem13.Location = New System.Drawing.Point(579, 0)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(0, 70)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(225, 70)
        Me.LayoutControlItem13.Name = StringResolver.GetString(1216407566)
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(225, 70)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Tag = StringResolver.GetString(1216466176)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        'LayoutControlItem14
        Me.LayoutControlItem14.Control = Me.WebBrowser1
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 70)
        Me.LayoutControlItem14.Name = StringResolver.GetString(1216408803)
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(804, 431)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        'ImageListTipoFiles
        Me.ImageListTipoFiles.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListTipoFiles.ImageSize = New System.Drawing.Size(27, 27)
        Me.ImageListTipoFiles.TransparentColor = System.Drawing.Color.Transparent
        'BackgroundWorker4
        Me.BackgroundWorker4.WorkerReportsProgress = True
        Me.BackgroundWorker4.WorkerSupportsCancellation = True
        'BackgroundWorker5
        Me.BackgroundWorker5.WorkerReportsProgress = True
        Me.BackgroundWorker5.WorkerSupportsCancellation = True
        'BackgroundWorker6
        Me.BackgroundWorker6.WorkerReportsProgress = True
        Me.BackgroundWorker6.WorkerSupportsCancellation = True
        'PopupMenu1
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = StringResolver.GetString(1216412885)
        'BackgroundWorker7
        Me.BackgroundWorker7.WorkerReportsProgress = True
        Me.BackgroundWorker7.WorkerSupportsCancellation = True
        'BackgroundWorker8
        Me.BackgroundWorker8.WorkerReportsProgress = True
        Me.BackgroundWorker8.WorkerSupportsCancellation = True
        'PopupMenu2
        Me.PopupMenu2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2)})
        Me.PopupMenu2.Manager = Me.BarManager1
        Me.PopupMenu2.Name = StringResolver.GetString(1216412636)
        'FormModManager
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(804, 501)
        Me.Controls.Add(Me.NavigationFrame1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.DoubleBuffered = True
        Me.IconOptions.Icon = CType(resources.GetObject(StringResolver.GetString(1216466052)), System.Drawing.Icon)
        Me.IconOptions.Image = ImageResources.Kodu()
        Me.IconOptions.LargeImage = ImageResources.setup()
        Me.MinimumSize = New System.Drawing.Size(814, 533)
        Me.Name = StringResolver.GetString(1216466106)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = ""
        Me.Text = StringResolver.GetString(1216466113)
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PictureInstancia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBox3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.ComboBoxEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationFrame1.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        Me.NavigationPage2.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.PictureMod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage3.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl12.ResumeLayout(False)
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
