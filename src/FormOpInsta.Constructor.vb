Partial Public Class FormOpInsta
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms

    Private listaSaveNombre As New List(Of String)
    Private listaSavePeso As New List(Of String)
    Private listaSaveFecha As New List(Of String)
    ''' <summary>
    ''' The bound is inclusive, so this holds 51 images, indices 0 to 50.
    ''' </summary>
    Private imgPictures(50) As Image
    Private listaResourceNombre As New List(Of String)
    Private listaResourceNombreFull As New List(Of String)
    Private listaResourceDescrip As New List(Of String)
    Private listaResourcePictures(50) As Image

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer adds none, hence the check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

End Class
