''' <summary>
''' On load, copies the URL held in FormOpInsta.UrlScreen into TextEdit1, passing the assignment
''' through AppHelpers.InvokeOnControl.
''' </summary>
Public Class FormImgur
    ''' <summary>
    ''' Carga el formulario 
    ''' </summary>
    Private Sub FormImgur_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This property is shared, so it affects every control in the process.
        Control.CheckForIllegalCrossThreadCalls = False
        AppHelpers.InvokeOnControl(TextEdit1, New MethodInvoker(Sub()
                                                                    TextEdit1.Text = FormOpInsta.UrlScreen
                                                                End Sub))
    End Sub
End Class
