' Shows the entries of a JSON cache as tiles. On load it binds one loading placeholder row, then
' starts a background worker that waits for Form1.MMjsonCache, deserializes it and stores each
' entry's name, amount, tier and downloaded image in parallel lists and an image array. When the
' worker completes, the placeholder is removed and one tile row is added per entry, or a single
' unavailable row if none were collected. Closing the form cancels a running worker, and the
' presence text is updated on both load and close.
Imports System.ComponentModel

Public Class FormPatreon

    'Listas
    Dim listaNombre As New List(Of String)
    Dim listaCantidad As New List(Of String)
    Dim listaTier As New List(Of String)
    ''' <summary>
    ''' Upper bound 50 gives 51 slots; DoWork grows the array when there are more entries.
    ''' </summary>
    Dim imgPictures(50) As Image

    'Cargar FormPatreon
    Private Sub FormPatreon_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            Control.CheckForIllegalCrossThreadCalls = False

            AppHelpers.UpdatePresence("+ Formulario FormPatreon cargado")

            ' The placeholder row keeps the tile view from being empty while the background load
            ' runs; RunWorkerCompleted deletes it.
            AppHelpers.InvokeOnControl(GridControl3, Sub()
                                                         GridControl3.DataSource = GetData2()
                                                     End Sub)

            If BackgroundWorker1.IsBusy = True Then
                BackgroundWorker1.CancelAsync()
            End If

            BackgroundWorker1.RunWorkerAsync()

        Catch
        End Try
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Try

            ' Polls up to eleven times, 3 seconds apart (about 33 seconds), then goes on whether
            ' or not the cache was found.
            Dim int As Integer = 0

            Do

                If BackgroundWorker1.CancellationPending Then
                    e.Cancel = True
                    Exit Sub
                End If

                'Ver si hay conexión al JSON Cache
                If Form1.MMjsonCache <> Nothing Then Exit Do
                'Si no hay, dejar 3 segundos de espera y reintentar
                System.Threading.Thread.Sleep(3000)
                int += 1

            Loop Until int > 10

            ' Clearing first keeps a rerun from appending to earlier results.
            listaNombre.Clear()
            listaCantidad.Clear()
            listaTier.Clear()

            Dim num As Integer = 0

            ' Any exception in the wait or the parsing is swallowed, so RunWorkerCompleted shows
            ' whatever entries were added before it.
            Dim JsonParseo As ViewModelFactory.RensaVelJson = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ViewModelFactory.RensaVelJson)(Form1.MMjsonCache)

            For Each patr As ViewModelFactory.patrones In JsonParseo.patrones

                If BackgroundWorker1.CancellationPending Then
                    e.Cancel = True
                    Exit Sub
                End If

                ' Example: the 52nd entry has num 51, above the upper bound 50, so the array is
                ' resized to upper bound 51 and the earlier images are kept.
                If num > imgPictures.GetUpperBound(0) Then ReDim Preserve imgPictures(num)

                listaNombre.Add(patr.nombre)
                listaCantidad.Add(patr.cantidad)
                listaTier.Add(patr.tier)

                ' A failed download replaces only that entry's image, so the other entries still
                ' load.
                Try
                    imgPictures(num) = AppHelpers.LoadImageFromUrl(patr.imagen)
                Catch
                    'Imagen de exclamación si no hay internet
                    imgPictures(num) = ImageResources.exclamacion_imgerror
                End Try

                num += 1
            Next

        Catch
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        ' Stops if the work was cancelled or the form is already disposed.
        If e.Cancelled OrElse Me.IsDisposed Then Return

        Dim counter As Integer = 0

        ' Removes the loading row from GetData2 before the real rows are added.
        AppHelpers.InvokeOnControl(GridControl3, Sub()
                                                     TileView1.DeleteRow(0)
                                                 End Sub)

        If listaNombre.Count > 0 Then

            For Each Nombre As String In listaNombre

                ' Each new row is appended last, so RowCount - 1 addresses it, and counter selects
                ' the matching items from the parallel lists.
                TileView1.AddNewRow()
                TileView1.UpdateCurrentRow()
                TileView1.SetRowCellValue(TileView1.RowCount - 1, Column1, Nombre)
                TileView1.SetRowCellValue(TileView1.RowCount - 1, Column2, listaCantidad(counter))
                TileView1.SetRowCellValue(TileView1.RowCount - 1, Column3, listaTier(counter))
                TileView1.SetRowCellValue(TileView1.RowCount - 1, Column6, imgPictures(counter))

                counter += 1
            Next
        Else
            ' With no entries, one fallback row shows the unavailable text and image.
            TileView1.AddNewRow()
            TileView1.UpdateCurrentRow()
            TileView1.SetRowCellValue(TileView1.RowCount - 1, Column1, "No disponible por el momento")
            TileView1.SetRowCellValue(TileView1.RowCount - 1, Column6, ImageResources.imagen_no_disponible)
        End If

        AppHelpers.InvokeOnControl(GridControl3, Sub()
                                                     'Armar la Grilla
                                                     GridControl3.Enabled = True
                                                 End Sub)

        TileView1.FocusedRowHandle = 0

    End Sub

    Private Sub BotonActMod_Click(sender As Object, e As EventArgs) Handles BotonActMod.Click
        System.Diagnostics.Process.Start("https://www.patreon.com/example-creator")
    End Sub

    Private Sub FormPatreon_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If BackgroundWorker1.IsBusy = True Then
                BackgroundWorker1.CancelAsync()
            End If

            AppHelpers.UpdatePresence("- Formulario FormPatreon cerrado")
        Catch
        End Try
    End Sub

    Private Function GetData2() As BindingList(Of Custom)

        Dim ListCustom As BindingList(Of Custom) = New BindingList(Of Custom)()
        ListCustom.Add(New Custom() With {.Column1 = String.Empty, .Column2 = String.Empty, .Column3 = String.Empty, .Column6 = ImageResources.cargando_impictureedit})

        Return ListCustom
    End Function

    ''' <summary>
    ''' Row type for the grid's data source; RunWorkerCompleted fills the matching columns row by
    ''' row.
    ''' </summary>
    Public Class Custom

        Public Property Column1 As String
        Public Property Column2 As String
        Public Property Column3 As String
        Public Property Column6 As Image
    End Class

End Class
