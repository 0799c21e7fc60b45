Public Class CuadriculaTests
    ' Cuadricula puts each group of five slots in a row of its own: the labels' left edges are the
    ' columns 11, 100, 189, 278 and 367, the pictures sit 12 pixels further right above them, and
    ' each row is 95 pixels below the one before it.
    <Fact>
    Public Sub LosGruposQuedanEnFilasDeCincoColumnas()
        Dim ventana = Programa.Principal()
        Assert.True(Programa.Esperar(Function() Not ventana.BackgroundWorker1.IsBusy))
        ventana.XtraScrollableControl1.VerticalScroll.Value = ventana.XtraScrollableControl1.VerticalScroll.Minimum

        ventana.Cuadricula()
        Application.DoEvents()

        For k As Integer = 0 To 4
            ' First group, slots 1 to 5: the first row.
            Assert.Equal(New Point(23 + 89 * k, 12), ventana.XtraScrollableControl1.Controls("b_p" & 1 + k).Location)
            Assert.Equal(New Point(11 + 89 * k, 72), ventana.XtraScrollableControl1.Controls("l_p" & 1 + k).Location)
            ' Last group, slots 36 to 40: the same columns, seven rows lower.
            Assert.Equal(New Point(23 + 89 * k, 12 + 7 * 95), ventana.XtraScrollableControl1.Controls("b_p" & 36 + k).Location)
            Assert.Equal(New Point(11 + 89 * k, 72 + 7 * 95), ventana.XtraScrollableControl1.Controls("l_p" & 36 + k).Location)
        Next
    End Sub
End Class
