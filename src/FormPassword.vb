Imports DevExpress.XtraEditors

Public Class FormPassword
    Public Sub New()

        InitializeComponent()

    End Sub


    Private Sub FormPassword_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Control.CheckForIllegalCrossThreadCalls = False

        AppHelpers.InvokeOnControl(LabelEstado, Sub() LabelEstado.Text = AppHelpers.AuthorizedEmail)
        AppHelpers.InvokeOnControl(TextEdit1, Sub() TextEdit1.Text = String.Empty)
        AppHelpers.InvokeOnControl(TextEdit1, Sub() TextEdit1.Focus())

        ' Cleared on each load so closing without the button leaves Nothing for the caller.
        AppHelpers.ResponseType = Nothing
        AppHelpers.PendingPassword = Nothing

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' An empty box yields an empty string, not Nothing.
        AppHelpers.ResponseType = TextEdit1.Text
        Close()
    End Sub

End Class
