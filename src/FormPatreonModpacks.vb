''' <summary>
''' Form class whose Load event handler is wired up but runs no code.
''' </summary>
Public Class FormPatreonModpacks

    Private Sub FormPatreonModpacks_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub
End Class
