Partial Public Class FormModManager
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents RepositoryItemPictureEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Private WithEvents RepositoryItemPictureEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit

    Private Sub Downloader_CalculationFileSizesStarted(sender As Object, e As EventArgs) Handles Downloader.CalculationFileSizesStarted
    End Sub

    ''' <summary>
    ''' Puts the current file's download percentage into the progress cell (GridColumn5) of
    ''' GridView2's first row.
    ''' </summary>
    Private Sub Downloader_ProgressChanged(sender As Object, e As EventArgs) Handles Downloader.ProgressChanged
        ' Errors from the grid calls are skipped here and the next line still runs. If there is no
        ' first row or no progress column, the progress update is dropped instead of raising an
        ' error.
        On Error Resume Next

        ' GetRowHandle(0) turns visible index 0 into a row handle, so the value goes to whichever
        ' row is shown first after any sorting or filtering. If the percentage has a fraction,
        ' CInt rounds halves to even, so 42.5 shows as 42 and 43.5 as 44.
        GridView2.SetRowCellValue(GridView2.GetRowHandle(0), GridColumn5, CInt(Downloader.CurrentFilePercentage(0)))
        ' Repaints that one cell so the new percentage shows at once instead of waiting for the
        ' grid's next redraw.
        GridView2.RefreshRowCell(GridView2.GetRowHandle(0), GridColumn5)

    End Sub
End Class
