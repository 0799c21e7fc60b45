' Declares the controls and per-instance state of a DevExpress form, with a constructor that
' builds the layout and a Dispose override that releases its component container. The field
' initializers run first, when an instance is created. Then the constructor calls
' InitializeComponent, which assigns the WithEvents control fields. The string lists, text fields
' and downloader belong to each form instance and start empty, Nothing or False.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports ValmeLio.Downloads.Classes
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormModManager
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields stay Nothing until InitializeComponent assigns them. Each assignment
    ''' attaches the handlers declared with Handles clauses for that field, and reassigning a field
    ''' moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents GridControl3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    ''' <summary>
    ''' Five BackgroundWorker fields are declared (4, 5, 6, 7 and 8). Each runs its own DoWork on a
    ''' thread-pool thread, so their handlers must not touch controls directly.
    ''' </summary>
    Friend WithEvents BackgroundWorker4 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker5 As System.ComponentModel.BackgroundWorker
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEdit2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents BackgroundWorker6 As System.ComponentModel.BackgroundWorker
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents GridControl4 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemProgressBar2 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BackgroundWorker7 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker8 As System.ComponentModel.BackgroundWorker
    Friend WithEvents NavigationPage3 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit2 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelWebMod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControl3 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents PanelControl10 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl11 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl12 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents PictureMod As DevExpress.XtraEditors.PictureEdit

    ''' <summary>
    ''' This path is built once, when the instance is created, from Form1.UbicacionActualApp. If
    ''' that value changes later, the path stored here does not follow it.
    ''' </summary>
    Dim SystemManagerCache As String = Form1.UbicacionActualApp & "\System\Manager_Cache"
    ''' <summary>
    ''' Every list is created empty for each form instance. Nothing in this declaration ties the
    ''' indexes of one list to those of another.
    ''' </summary>
    Dim listaModsNombre As New List(Of String)
    Dim listaModsAutor As New List(Of String)
    Dim listaModsDescripcion As New List(Of String)
    Dim listaModsDescargas As New List(Of String)
    Dim listaModsFecha As New List(Of String)
    Dim listaModsPagina As New List(Of String)
    Dim listaModsImgLink As New List(Of String)
    ''' <summary>
    ''' The fallback image address is fixed at construction, unlike LinkDeImg below, which starts as
    ''' Nothing.
    ''' </summary>
    Dim ImgModDefault As String = "https://media.forgecdn.net/avatars/81/242/153847634728854.png"
    Dim NombreDelMod As String
    Dim NombreDelAutor As String
    Dim PaginaDelMod As String
    Dim LinkDeImg As String
    Dim listaFilesTipo As New List(Of String)
    Dim listaFilesNombre As New List(Of String)
    Dim listaFilesPagina As New List(Of String)
    Dim listaFilesPeso As New List(Of String)
    Dim listaFilesFecha As New List(Of String)
    Dim listaFilesVersion As New List(Of String)
    Dim listaFilesDescargas As New List(Of String)
    Dim FilesNombreRealMod As String
    Dim FilesUrlMod As String
    Dim FilesUrlDirecta As String
    Dim NombreVisualDescarga As String
    Dim LinkCurseCategoria As String = "https://www.curseforge.com/minecraft/mc-mods"
    ''' <summary>
    ''' An Integer field starts at 0 until it is assigned.
    ''' </summary>
    Dim AplicarEnIntancia As Integer
    Dim VersionDeMineInstancia As String
    ''' <summary>
    ''' Each MsgGb field starts as Nothing. Concatenating it with &amp; gives an empty result, but
    ''' calling a member on it throws NullReferenceException.
    ''' </summary>
    Dim MsgGb1 As String
    Dim MsgGb2 As String
    Dim MsgGb3 As String
    Dim MsgGb5 As String
    Dim MsgGb6 As String
    Dim MsgGb7 As String
    Dim SelecInstaNumero As String
    Dim SelecInstaImagen As String
    ''' <summary>
    ''' The downloader is created with False before InitializeComponent runs. Because it is declared
    ''' WithEvents, its events can be handled through Handles clauses on this form.
    ''' </summary>
    Private WithEvents Downloader As New FileDownloaderPRO(False)
    ''' <summary>
    ''' The auto-property starts False for every new form instance.
    ''' </summary>
    Private Property Pageready As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, because those fields are
    ''' Nothing until it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is False when the call comes from the finalizer, so managed components are
        ' left alone then. The field is also Nothing when the form never created a component
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose is called on every path, including when disposing is False.
        MyBase.Dispose(disposing)
    End Sub

End Class
