' Confirms and carries out the removal of the instance selected in the main window. On load it
' takes the selected folders from Form1 and shows the instance's name and icon. Pressing Ok sends
' both folders to the recycle bin on a background worker. When the worker finishes, the main
' window's worker is restarted and any error is shown. Otherwise the main window's behaviour
' settings decide whether to show a success message and whether to end the application.
Imports System.IO
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports Ionic.Zip
Imports Newtonsoft.Json
Imports System.Security.AccessControl

Public Class FormBorrar

    Private InstanciaSelecSystem As String
    Private InstanciaSelec As String
    Private NumeroInstancia As Integer
    ''' <summary>
    ''' Written by the worker thread and read in the completion handler; Nothing means the deletion
    ''' succeeded.
    ''' </summary>
    Private MsgErrorBorrar As String

    ''' <summary>
    ''' False on load and set True only once the user confirms with Ok, so it stays False after
    ''' Cancel or an early close.
    ''' </summary>
    Public EleccionBorrar As Boolean

#Region "LOAD"
    Private Sub FormBorrar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CheckForIllegalCrossThreadCalls = False

        MsgErrorBorrar = Nothing
        EleccionBorrar = False

        AppHelpers.InvokeOnControl(Ok, Sub() Ok.Enabled = True)
        AppHelpers.InvokeOnControl(Button2, Sub() Button2.Enabled = True)
        AppHelpers.InvokeOnControl(Button2, Sub() Button2.Select())
        AppHelpers.InvokeOnControl(Button2, Sub() Button2.Focus())

        ' Zero means no instance is selected, so the form closes before any folder path is read.
        If Form1.NumeroBotonSeleccionado = 0 Then
            AppHelpers.ShowMessageBox("Error al dterminar la instancia a editar. ¿Ya selecciono alguna?", "Error - 2200", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Close()
            Return
        End If

        ' The data folder (holds the name file) and the game folder the main window selected.
        InstanciaSelecSystem = Form1.InstanciaSelecSystem
        InstanciaSelec = Form1.InstanciaSelec

        NumeroInstancia = Form1.NumeroBotonSeleccionado
        Try
            ' If the JSON cannot be read or no matching icon exists (index 0 throws), the fallback
            ' icon is used and the label keeps "Instancia".
            Dim InstanceInfo = JsonConvert.DeserializeObject(Of ViewModelFactory.ClassInfoInsta)(AppHelpers.ReadFileText(InstanciaSelecSystem & StringResolver.GetString(1216399603)))
            ' The pattern matches the icon name with any extension, so an icon stored as x.png or
            ' x.ico is found alike.
            Dim IconPath As String = Directory.GetFiles(Form1.UbicacionActualApp & "\images\icon", InstanceInfo.Icono & ".*")(0)

            AppHelpers.InvokeOnControl(LabelControl1, Sub() LabelControl1.Text = InstanceInfo.Nombre)
            AppHelpers.InvokeOnControl(Button18, Sub() Button18.Image = AppHelpers.LoadImageFile(IconPath))
        Catch
            AppHelpers.InvokeOnControl(Button18, Sub() Button18.Image = ImageResources.FormIconFallback24)
        End Try

    End Sub
#End Region

#Region "Cancelar"
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub
#End Region

#Region "Aceptar Borrar"
    Private Sub Ok_Click(sender As Object, e As EventArgs) Handles Ok.Click
        ' Both buttons stay disabled for the rest of the form's life, so deletion cannot be
        ' started twice or cancelled midway.
        AppHelpers.InvokeOnControl(Ok, Sub() Ok.Enabled = False)
        AppHelpers.InvokeOnControl(Button2, Sub() Button2.Enabled = False)
        AppHelpers.InvokeOnControl(PictureEdit1, Sub() PictureEdit1.Visible = True)

        MsgErrorBorrar = Nothing
        EleccionBorrar = True

        If BackgroundWorker1.IsBusy Then BackgroundWorker1.CancelAsync()
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' The game folder goes first; if it throws, the data folder is left in place and the
            ' error text is kept for the completion handler.
            AppHelpers.DeleteDirectoryToRecycleBin(InstanciaSelec)
            AppHelpers.DeleteDirectoryToRecycleBin(InstanciaSelecSystem)
        Catch ex As Exception
            MsgErrorBorrar = "Error 10209" & ex.Message
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Runs whether or not deletion failed; DoEvents keeps this form responsive while it waits
        ' for the main window's worker to stop before starting it again.
        If Form1.BackgroundWorker1.IsBusy Then Form1.BackgroundWorker1.CancelAsync()
        Do While Form1.BackgroundWorker1.IsBusy : Application.DoEvents() : Loop
        Form1.BackgroundWorker1.RunWorkerAsync()

        AppHelpers.InvokeOnControl(PictureEdit1, Sub() PictureEdit1.Visible = False)

        If MsgErrorBorrar <> Nothing Then
            AppHelpers.ShowMessageBox(MsgErrorBorrar, "Error - 2200", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If

        ' Hidden before the optional message so the emptied dialog is not shown behind it.
        Hide()
        If Form1.Comportamiento(8) = StringResolver.GetString(1216399843) Then
            AppHelpers.ShowMessageBox("Instancia borrada con éxito", "Borrar Instancia", MessageBoxButtons.OK, MessageBoxIcon.None)
        End If

        ' When this setting matches, End terminates the whole application rather than just this
        ' form.
        If Form1.Comportamiento(6) = StringResolver.GetString(1216399843) Then
            Me.Close()
            End
        End If

        Me.Close()
    End Sub
#End Region

End Class
