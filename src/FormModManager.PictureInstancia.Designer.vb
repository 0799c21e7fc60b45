Partial Class FormModManager
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PictureInstancia As DevExpress.XtraEditors.PictureEdit

    Public Class Custom2
        Public Property Column1 As System.Drawing.Image
        Public Property Column2 As String
        Public Property Column3 As String
        Public Property Column4 As String
        Public Property Column5 As String
        Public Property Column6 As String
        Public Property Column7 As String
    End Class

    Public Class Custom3
        Public Property Column2 As String
        Public Property Column4 As String
        Public Property Column5 As Integer
    End Class

    Public Class Custom4
        Public Property Column1 As String
    End Class
End Class
