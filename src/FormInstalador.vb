''' <summary>
''' Waits while the version installer runs: Listo sets Form1.ForgeInstallerResult to True,
''' Cancelar or closing leaves it False.
''' </summary>
Public Class FormInstalador

    Private Sub FormInstalador_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Form1.ForgeInstallerResult = False
    End Sub

    Private Sub BotonListo_Click(sender As Object, e As EventArgs) Handles BotonListo.Click
        Form1.ForgeInstallerResult = True
        Me.Close()
    End Sub

    Private Sub BotonCancelar_Click(sender As Object, e As EventArgs) Handles BotonCancelar.Click
        Me.Close()
    End Sub
End Class
