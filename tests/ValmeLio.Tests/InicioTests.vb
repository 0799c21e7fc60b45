Public Class InicioTests
    <Fact>
    Public Sub ElProgramaArrancaConSusCuarentaIconos()
        Dim ventana = Programa.Principal()
        Assert.True(Programa.Esperar(Function() Not ventana.BackgroundWorker1.IsBusy))
        For i As Integer = 1 To 40
            Assert.IsAssignableFrom(Of DevExpress.XtraEditors.PictureEdit)(ventana.XtraScrollableControl1.Controls("b_p" & i))
            Assert.IsAssignableFrom(Of DevExpress.XtraEditors.LabelControl)(ventana.XtraScrollableControl1.Controls("l_p" & i))
        Next
    End Sub
End Class
