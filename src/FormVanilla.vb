' Declares a DevExpress form's controls, background workers and folder dialog as fields, along
' with private state for the platform, a creation error message, an icon-changed flag and a
' downloader. The constructor calls InitializeComponent, and Dispose releases the components
' container before handing off to the base form.
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormVanilla
    Inherits XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only explicit disposal releases the container, not finalization, and it stays Nothing
        ' when no designer component was added.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every path, so the base form always releases its own resources even when there
        ' is no container.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in other parts of this partial class attach to these objects through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents BackInstallForge As ComponentModel.BackgroundWorker
    Friend WithEvents BackVersionesForge As ComponentModel.BackgroundWorker
    Friend WithEvents BgFinalVanilla As ComponentModel.BackgroundWorker
    Friend WithEvents BgFinalForge As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackBotonCrear As System.ComponentModel.BackgroundWorker
    Friend WithEvents C_BotonIcono As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents C_Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents C_PictureEdit2 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents C_BotonRuta As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents C_TextEditRuta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents C_TextEditNombre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents C_CrearNueva As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents C_OkCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents C_GifColores As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents BgCopiarCarpeta As System.ComponentModel.BackgroundWorker
    Friend WithEvents XtraFolderBrowserDialog1 As DevExpress.XtraEditors.XtraFolderBrowserDialog

    Dim Plataforma As String
    Dim MsgErrorBotonCrear As String
    Dim IconoModificado As Boolean
    ''' <summary>
    ''' Constructed as a field initializer with the argument False, so it exists before the
    ''' constructor body runs.
    ''' </summary>
    Dim WithEvents Downloader As New Downloads.Classes.FileDownloaderPRO(False)

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
