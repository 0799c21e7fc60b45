Partial Class Form1
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents BackgroundLoad As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundVista As System.ComponentModel.BackgroundWorker
    Friend WithEvents BarButtonVistaCuadricula As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BarButtonPalette As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarTemas As DevExpress.XtraBars.BarSubItem
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BackgroundLauncherJson As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundLauncherJson2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents SeleccionImagen As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents SeleccionNombre As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PictureDeluxe As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ContextTitulo As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents ContextPlay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextUbicacion As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextAgregar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextBorrar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextPlay2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents PopupMenu3 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents ContextAddCarpeta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextAddModpacks As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu4 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents LauncherN As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LauncherVexe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LauncherVjar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LauncherSKexe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LauncherSKjar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LauncherTitan As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LauncherCustom As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextBloquear As DevExpress.XtraBars.BarToggleSwitchItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BackgroundPreInicio As System.ComponentModel.BackgroundWorker
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BotonAddCurse As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextAddCurse As DevExpress.XtraBars.BarButtonItem
End Class
