Imports System.ComponentModel
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraLayout

Partial Class FormModManager
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents LayoutControl1 As LayoutControl
    Friend WithEvents PanelControl1 As PanelControl
    Friend WithEvents SimpleButton1 As SimpleButton
    Friend WithEvents LayoutControlGroup1 As LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As LayoutControlItem
    Friend WithEvents ComboBox3 As ComboBoxEdit
    Friend WithEvents PanelControl3 As PanelControl
    Friend WithEvents LabelControl1 As LabelControl
    Friend WithEvents PanelControl2 As PanelControl
    Friend WithEvents LayoutControlItem4 As LayoutControlItem
    Friend WithEvents LayoutControlItem3 As LayoutControlItem
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LayoutControlItem5 As LayoutControlItem
    Friend WithEvents PanelControl4 As PanelControl
    Friend WithEvents LayoutControlItem1 As LayoutControlItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents TileView1 As TileView
    Friend WithEvents Column1 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents Column2 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents Column3 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents Column4 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents Column5 As DevExpress.XtraGrid.Columns.TileViewColumn

    Friend WithEvents BackgroundWorker1 As BackgroundWorker
    Friend WithEvents BackgroundWorker2 As BackgroundWorker
    Friend WithEvents BackgroundWorker3 As BackgroundWorker
    Friend WithEvents Column7 As DevExpress.XtraGrid.Columns.TileViewColumn
    Private WithEvents Column6 As DevExpress.XtraGrid.Columns.TileViewColumn
    Private WithEvents RepositoryItemPictureEdit1 As RepositoryItemPictureEdit
    Friend WithEvents NavigationFrame1 As NavigationFrame
    Friend WithEvents NavigationPage1 As NavigationPage
    Friend WithEvents NavigationPage2 As NavigationPage
    Friend WithEvents LayoutControl2 As LayoutControl
    Friend WithEvents PanelControl5 As PanelControl
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Private WithEvents RepositoryItemPictureEdit2 As RepositoryItemPictureEdit
    Friend WithEvents PanelControl6 As PanelControl
    Friend WithEvents LabelNombreMod As LabelControl
    Friend WithEvents ComboBoxEdit1 As ComboBoxEdit
    Friend WithEvents PanelControl7 As PanelControl
    Friend WithEvents LabelControl4 As LabelControl
    Friend WithEvents PanelControl8 As PanelControl
    Friend WithEvents SimpleButton3 As SimpleButton
    Friend WithEvents LayoutControlGroup2 As LayoutControlGroup
    Friend WithEvents LayoutControlItem7 As LayoutControlItem
    Friend WithEvents LayoutControlItem8 As LayoutControlItem
    Friend WithEvents LayoutControlItem9 As LayoutControlItem
    Friend WithEvents LayoutControlItem10 As LayoutControlItem
    Friend WithEvents Column8 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents GridView1 As GridView
    Friend WithEvents TileViewColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TileViewColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TileViewColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TileViewColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TileViewColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TileViewColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TileViewColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelAutorMod As LabelControl
    Friend WithEvents ImageListTipoFiles As ImageList
End Class
