' Declares the designer-managed controls of a DevExpress XtraForm: background workers, two grids
' with their views and columns, popup menus hosted by a bar manager, a backstage view with its
' tabs and client panels, and the labels, buttons, pictures and editors around them. Beside these
' controls it keeps private per-instance fields and two Shared fields, which hold one value across
' all instances of the form.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO.Compression
Imports System.Runtime.InteropServices.WindowsRuntime
Imports DevExpress.Data
Imports DevExpress.Data.Browsing.Design.DataTableChooser
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Data.Mask
Imports DevExpress.Skins
Imports DevExpress.Utils.Drawing.ObjectAnimator
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.FluentDesignSystem
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraBars.Ribbon.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ColorPick.Picker
Imports DevExpress.XtraEditors.TextEditController

Imports Newtonsoft.Json
Imports OSVersionInfo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormOpInsta
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets any method in this class with a Handles clause naming one of these
    ''' fields receive that object's events, and assigning a new object to the field moves those
    ''' handlers onto it.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TextBox1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelEjecucion As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelCreacion As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Etiqueta1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Each BackgroundWorker runs its DoWork handler on a thread-pool thread, so the form's
    ''' controls are to be updated from ProgressChanged or RunWorkerCompleted, raised on the UI
    ''' thread when the worker was started from it, or through Invoke; calling RunWorkerAsync while
    ''' a worker is busy throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' The grid draws its rows through its view, and a GridColumn appears only once it is in that
    ''' view's Columns collection.
    ''' </summary>
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The bar manager owns the bar items, a PopupMenu can show BarButtonItems only when linked to
    ''' a manager, and the four dock controls below are the form-edge areas the manager uses for
    ''' docked bars.
    ''' </summary>
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ComboModsCarpeta As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColumnaPerfil As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnaVersionId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelModsCount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GalleryControlClient2 As DevExpress.XtraBars.Ribbon.GalleryControlClient
    Friend WithEvents BackgroundWorker3 As System.ComponentModel.BackgroundWorker
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BackgroundWorker4 As System.ComponentModel.BackgroundWorker
    Friend WithEvents PictureGif As DevExpress.XtraEditors.PictureEdit
    ''' <summary>
    ''' The backstage view shows the client control paired with the selected tab item, while button
    ''' items such as BackstageViewOk raise a click instead of opening a page.
    ''' </summary>
    Friend WithEvents BackstageViewControl1 As DevExpress.XtraBars.Ribbon.BackstageViewControl
    Friend WithEvents BackstageViewClientControl1 As DevExpress.XtraBars.Ribbon.BackstageViewClientControl
    Friend WithEvents BackstageViewClientControl2 As DevExpress.XtraBars.Ribbon.BackstageViewClientControl
    Friend WithEvents BackstageViewClientControl3 As DevExpress.XtraBars.Ribbon.BackstageViewClientControl
    Friend WithEvents BackstageViewClientControl6 As DevExpress.XtraBars.Ribbon.BackstageViewClientControl
    Friend WithEvents BackstageViewClientControl4 As DevExpress.XtraBars.Ribbon.BackstageViewClientControl
    Friend WithEvents BackstageViewTabItem1 As DevExpress.XtraBars.Ribbon.BackstageViewTabItem
    Friend WithEvents BackstageViewTabItem2 As DevExpress.XtraBars.Ribbon.BackstageViewTabItem
    Friend WithEvents BotonManager As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ColumnaPerfilPadre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BackstageViewOk As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents BotonRestablecePerfiles As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BotonDev As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SeparatorControl4 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents BackgroundDev As System.ComponentModel.BackgroundWorker
    Friend WithEvents BgCargaMods As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Starts at 0 until assigned.
    ''' </summary>
    Private NumeroInstancia As Integer
    ''' <summary>
    ''' These strings are Nothing until assigned, so calling a member on one before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private InstanciaSelecSystem As String
    Private InstanciaSelec As String
    Private NombrePerfilSeleccionado As String
    Private MsgErrorMover As String
    ''' <summary>
    ''' Starts False until set.
    ''' </summary>
    Private GuardarCambios As Boolean

    Private SaveNombre As String
    ''' <summary>
    ''' MsgSave, like MsgResource below, starts False.
    ''' </summary>
    Private MsgSave As Boolean

    Private ResourceNombre As String
    Private MsgResource As Boolean

    Private NombreModDesactivar As String
    ''' <summary>
    ''' The array is Nothing until assigned, so reading Length or indexing it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private RutasMods() As String

    ''' <summary>
    ''' Being Shared, this one Boolean is seen by every instance of FormOpInsta and by other code as
    ''' FormOpInsta.ForgeResult without an instance; it starts False and keeps its value after the
    ''' form closes.
    ''' </summary>
    Public Shared ForgeResult As Boolean

    Private NombreForge As String
    Private NombreScreen As String
    ''' <summary>
    ''' Shared like ForgeResult, so it starts as Nothing, holds one value for all instances and
    ''' survives the form being closed and reopened.
    ''' </summary>
    Public Shared UrlScreen As String
End Class
