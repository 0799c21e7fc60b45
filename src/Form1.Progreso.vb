' Shows the downloader's current-file percentage in a toolbar editor item.
Imports System.ComponentModel
Imports DevExpress.XtraEditors

Partial Public Class Form1
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Slide Con Boton GammaLibrary"
#End Region

    Private Sub ShowCurrentFilePercentage()
        ' Each call overwrites the previous value.
        BarEditItem1.EditValue = Downloader.CurrentFilePercentage(0)
    End Sub

End Class
