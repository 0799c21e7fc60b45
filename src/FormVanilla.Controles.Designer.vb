Partial Class FormVanilla
    Inherits DevExpress.XtraEditors.XtraForm


    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents CrearNueva As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPause As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnResume As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnStop As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelEstado As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBarControl1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelVel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelTamaño As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabPane1 As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabNavigationPage1 As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabNavigationPage2 As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TextEditNombre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BotonIcono As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents CheckQuilt As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckNeo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckFabric As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckVanilla As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ComboMC As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CheckForge As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ComboRelease As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BackgroundLoad As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundPlataformas As System.ComponentModel.BackgroundWorker
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BackgroundVanilla As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundFabric As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundForge As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundNeo As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundQuilt As System.ComponentModel.BackgroundWorker
    Friend WithEvents GifColores As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents BackInstallVanilla As System.ComponentModel.BackgroundWorker
End Class
