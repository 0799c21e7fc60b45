<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormPatreonModpacks
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement7 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement8 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement9 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement10 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement11 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition5 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan2 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan3 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.TileView1 = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.Column1 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.Column2 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.Column3 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.Column4 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.Column5 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.Column6 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.Column7 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.Column8 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.Column9 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.Column10 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.Column11 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.LabelTitulo = New DevExpress.XtraEditors.LabelControl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.XtraTabControl1.Size = New System.Drawing.Size(830, 495)
        Me.XtraTabControl1.TabIndex = 170
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GridControl1)
        Me.XtraTabPage1.Controls.Add(Me.LabelTitulo)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(824, 467)
        Me.XtraTabPage1.Text = "XtraTabPage1"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(824, 467)
        Me.XtraTabPage2.Text = "XtraTabPage2"
        '
        'GridControl1
        '
        Me.GridControl1.Font = New System.Drawing.Font("Roboto Medium", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridControl1.Location = New System.Drawing.Point(0, 40)
        Me.GridControl1.MainView = Me.TileView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPictureEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(824, 427)
        Me.GridControl1.TabIndex = 170
        Me.GridControl1.Tag = "ModsBox"
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileView1})
        '
        'TileView1
        '
        Me.TileView1.Appearance.Group.Font = New System.Drawing.Font("Roboto Medium", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TileView1.Appearance.Group.Options.UseFont = True
        Me.TileView1.Appearance.ItemNormal.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TileView1.Appearance.ItemNormal.Options.UseFont = True
        Me.TileView1.AppearancePrint.Item.Options.UseTextOptions = True
        Me.TileView1.AppearancePrint.Item.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TileView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TileView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11})
        Me.TileView1.ContextButtonOptions.BottomPanelColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TileView1.ContextButtonOptions.CenterPanelColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TileView1.ContextButtonOptions.FarPanelColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TileView1.ContextButtonOptions.ItemCursor = System.Windows.Forms.Cursors.Hand
        Me.TileView1.ContextButtonOptions.NearPanelColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TileView1.ContextButtonOptions.PanelCursor = System.Windows.Forms.Cursors.Arrow
        Me.TileView1.ContextButtonOptions.TopPanelColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TileView1.GridControl = Me.GridControl1
        Me.TileView1.Name = "TileView1"
        Me.TileView1.OptionsBehavior.AllowSmoothScrolling = True
        Me.TileView1.OptionsKanban.GroupFooterButton.Appearance.Font = New System.Drawing.Font("Roboto Medium", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TileView1.OptionsKanban.GroupFooterButton.Appearance.Options.UseFont = True
        Me.TileView1.OptionsList.DrawItemSeparators = DevExpress.XtraGrid.Views.Tile.DrawItemSeparatorsMode.Tile
        Me.TileView1.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(12, 8, 12, 8)
        Me.TileView1.OptionsTiles.HighlightFocusedTileOnGridLoad = True
        Me.TileView1.OptionsTiles.IndentBetweenGroups = 0
        Me.TileView1.OptionsTiles.IndentBetweenItems = 0
        Me.TileView1.OptionsTiles.ItemBorderVisibility = DevExpress.XtraEditors.TileItemBorderVisibility.Always
        Me.TileView1.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(10)
        Me.TileView1.OptionsTiles.ItemSize = New System.Drawing.Size(556, 130)
        Me.TileView1.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.TileView1.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TileView1.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.TileView1.OptionsTiles.RowCount = 0
        Me.TileView1.OptionsTiles.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollBar
        Me.TileView1.OptionsTiles.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        TableColumnDefinition1.Length.Value = 130.0R
        TableColumnDefinition2.Length.Value = 15.0R
        TableColumnDefinition3.Length.Value = 150.0R
        TableColumnDefinition4.Length.Value = 150.0R
        TableColumnDefinition5.Length.Value = 150.0R
        Me.TileView1.TileColumns.Add(TableColumnDefinition1)
        Me.TileView1.TileColumns.Add(TableColumnDefinition2)
        Me.TileView1.TileColumns.Add(TableColumnDefinition3)
        Me.TileView1.TileColumns.Add(TableColumnDefinition4)
        Me.TileView1.TileColumns.Add(TableColumnDefinition5)
        TableRowDefinition1.Length.Value = 40.0R
        TableRowDefinition2.Length.Value = 50.0R
        TableRowDefinition3.Length.Value = 40.0R
        Me.TileView1.TileRows.Add(TableRowDefinition1)
        Me.TileView1.TileRows.Add(TableRowDefinition2)
        Me.TileView1.TileRows.Add(TableRowDefinition3)
        TableSpan1.ColumnIndex = 2
        TableSpan1.ColumnSpan = 3
        TableSpan1.RowIndex = 1
        TableSpan2.RowSpan = 3
        TableSpan3.ColumnIndex = 2
        TableSpan3.ColumnSpan = 2
        Me.TileView1.TileSpans.Add(TableSpan1)
        Me.TileView1.TileSpans.Add(TableSpan2)
        Me.TileView1.TileSpans.Add(TableSpan3)
        TileViewItemElement1.Column = Me.Column1
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.ImageOptions.ImageSize = New System.Drawing.Size(110, 110)
        TileViewItemElement1.MaxWidth = 110
        TileViewItemElement1.Text = "Imagen"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.Column = Me.Column2
        TileViewItemElement2.ColumnIndex = 4
        TileViewItemElement2.ImageOptions.Image = Global.ValmeLio.My.Resources.Resources.arrow12
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileViewItemElement2.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileViewItemElement2.RowIndex = 2
        TileViewItemElement2.Text = "Mods"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.Column = Me.Column3
        TileViewItemElement3.ColumnIndex = 2
        TileViewItemElement3.ImageOptions.Image = Global.ValmeLio.My.Resources.Resources.packpng
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileViewItemElement3.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileViewItemElement3.RowIndex = 2
        TileViewItemElement3.Text = "Packs"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.Column = Me.Column4
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement4.RowIndex = 2
        TileViewItemElement4.Text = "TiendaOnline"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.Column = Me.Column5
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement5.RowIndex = 1
        TileViewItemElement5.Text = "Comunidad"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.Column = Me.Column6
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement6.RowIndex = 1
        TileViewItemElement6.Text = "Social"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.AnchorAlignment = DevExpress.Utils.AnchorAlignment.Far
        TileViewItemElement7.Appearance.Normal.Font = New System.Drawing.Font("Roboto Medium", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement7.Appearance.Normal.Options.UseFont = True
        TileViewItemElement7.Column = Me.Column7
        TileViewItemElement7.ColumnIndex = 2
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement7.ImageVisible = False
        TileViewItemElement7.Text = "Descripcion"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement8.Column = Me.Column8
        TileViewItemElement8.ColumnIndex = 4
        TileViewItemElement8.ImageOptions.Image = Global.ValmeLio.My.Resources.Resources.arrow13
        TileViewItemElement8.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileViewItemElement8.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileViewItemElement8.Text = "Contenido"
        TileViewItemElement9.Column = Me.Column9
        TileViewItemElement9.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement9.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement9.RowIndex = 1
        TileViewItemElement9.Text = "Enviar"
        TileViewItemElement9.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement10.AnchorAlignment = DevExpress.Utils.AnchorAlignment.Far
        TileViewItemElement10.Column = Me.Column10
        TileViewItemElement10.ColumnIndex = 2
        TileViewItemElement10.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement10.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement10.RowIndex = 1
        TileViewItemElement10.StretchVertical = True
        TileViewItemElement10.Text = "Compartir"
        TileViewItemElement10.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement11.Column = Me.Column11
        TileViewItemElement11.ColumnIndex = 3
        TileViewItemElement11.ImageOptions.Image = Global.ValmeLio.My.Resources.Resources.arrow18
        TileViewItemElement11.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement11.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScale
        TileViewItemElement11.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileViewItemElement11.RowIndex = 2
        TileViewItemElement11.Text = "Destacado"
        TileViewItemElement11.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TileView1.TileTemplate.Add(TileViewItemElement1)
        Me.TileView1.TileTemplate.Add(TileViewItemElement2)
        Me.TileView1.TileTemplate.Add(TileViewItemElement3)
        Me.TileView1.TileTemplate.Add(TileViewItemElement4)
        Me.TileView1.TileTemplate.Add(TileViewItemElement5)
        Me.TileView1.TileTemplate.Add(TileViewItemElement6)
        Me.TileView1.TileTemplate.Add(TileViewItemElement7)
        Me.TileView1.TileTemplate.Add(TileViewItemElement8)
        Me.TileView1.TileTemplate.Add(TileViewItemElement9)
        Me.TileView1.TileTemplate.Add(TileViewItemElement10)
        Me.TileView1.TileTemplate.Add(TileViewItemElement11)
        '
        'Column1
        '
        Me.Column1.Caption = "Imagen"
        Me.Column1.ColumnEdit = Me.RepositoryItemPictureEdit1
        Me.Column1.FieldName = "Imagen"
        Me.Column1.Name = "Imagen"
        Me.Column1.Visible = True
        Me.Column1.VisibleIndex = 0
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.ContextButtonOptions.ItemCursor = System.Windows.Forms.Cursors.Hand
        Me.RepositoryItemPictureEdit1.ContextButtonOptions.PanelCursor = System.Windows.Forms.Cursors.Arrow
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        '
        'Column2
        '
        Me.Column2.Caption = "Mods"
        Me.Column2.FieldName = "Mods"
        Me.Column2.Name = "Mods"
        Me.Column2.Visible = True
        Me.Column2.VisibleIndex = 1
        '
        'Column3
        '
        Me.Column3.Caption = "Packs"
        Me.Column3.FieldName = "Packs"
        Me.Column3.Name = "Packs"
        Me.Column3.Visible = True
        Me.Column3.VisibleIndex = 2
        '
        'Column4
        '
        Me.Column4.Caption = "TiendaOnline"
        Me.Column4.FieldName = "TiendaOnline"
        Me.Column4.Name = "TiendaOnline"
        '
        'Column5
        '
        Me.Column5.Caption = "Comunidad"
        Me.Column5.FieldName = "Comunidad"
        Me.Column5.Name = "Comunidad"
        '
        'Column6
        '
        Me.Column6.Caption = "Social"
        Me.Column6.FieldName = "Social"
        Me.Column6.Name = "Social"
        '
        'Column7
        '
        Me.Column7.Caption = "Descripcion"
        Me.Column7.FieldName = "Descripcion"
        Me.Column7.Name = "Descripcion"
        Me.Column7.Visible = True
        Me.Column7.VisibleIndex = 3
        '
        'Column8
        '
        Me.Column8.Caption = "Contenido"
        Me.Column8.FieldName = "Contenido"
        Me.Column8.Name = "Contenido"
        Me.Column8.Visible = True
        Me.Column8.VisibleIndex = 6
        '
        'Column9
        '
        Me.Column9.Caption = "Enviar"
        Me.Column9.FieldName = "Enviar"
        Me.Column9.Name = "Enviar"
        '
        'Column10
        '
        Me.Column10.Caption = "Compartir"
        Me.Column10.FieldName = "Compartir"
        Me.Column10.Name = "Compartir"
        Me.Column10.Visible = True
        Me.Column10.VisibleIndex = 4
        '
        'Column11
        '
        Me.Column11.Caption = "Destacado"
        Me.Column11.FieldName = "Destacado"
        Me.Column11.Name = "Destacado"
        Me.Column11.Visible = True
        Me.Column11.VisibleIndex = 5
        '
        'LabelTitulo
        '
        Me.LabelTitulo.Appearance.Font = New System.Drawing.Font("Roboto Medium", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitulo.Appearance.Options.UseFont = True
        Me.LabelTitulo.Appearance.Options.UseTextOptions = True
        Me.LabelTitulo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelTitulo.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelTitulo.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelTitulo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelTitulo.Location = New System.Drawing.Point(214, 1)
        Me.LabelTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelTitulo.MinimumSize = New System.Drawing.Size(278, 29)
        Me.LabelTitulo.Name = "LabelTitulo"
        Me.LabelTitulo.Size = New System.Drawing.Size(396, 39)
        Me.LabelTitulo.TabIndex = 171
        Me.LabelTitulo.Text = "Mi extension"
        '
        'FormPatreonModpacks
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(830, 495)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Name = "FormPatreonModpacks"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormPatreonModpacks"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents TileView1 As DevExpress.XtraGrid.Views.Tile.TileView
    Private WithEvents Column1 As DevExpress.XtraGrid.Columns.TileViewColumn
    Private WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents Column2 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents Column3 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents Column4 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents Column5 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents Column6 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents Column7 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents Column8 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents Column9 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents Column10 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents Column11 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents LabelTitulo As DevExpress.XtraEditors.LabelControl
End Class
