Imports System.IO

''' <summary>
''' Adds a custom launcher: the chosen file is copied into Datos\Launchers and its name is written
''' to the file the custom launch (Form1.BackgroundPlay_RunWorkerCompleted) reads.
''' </summary>
Public Class FormInstalacion

    Private Sub BotonBuscar_Click(sender As Object, e As EventArgs) Handles BotonBuscar.Click
        Using dialogo As New OpenFileDialog()
            If dialogo.ShowDialog() = DialogResult.OK Then TextRuta.Text = dialogo.FileName
        End Using
    End Sub

    Private Sub BotonAñadir_Click(sender As Object, e As EventArgs) Handles BotonAñadir.Click
        If Not File.Exists(TextRuta.Text) Then
            AppHelpers.ShowMessageBox("Elige el archivo del launcher.", "RensaVel - Advertencia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim carpeta As String = Form1.UbicacionActualApp & "Datos\Launchers\"
        Directory.CreateDirectory(carpeta)
        File.Copy(TextRuta.Text, carpeta & Path.GetFileName(TextRuta.Text), True)
        AppHelpers.WriteTextFile(carpeta & StringResolver.GetString(1216413214), Path.GetFileName(TextRuta.Text))
        Me.Close()
    End Sub
End Class
