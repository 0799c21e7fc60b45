''' <summary>
''' Shows the current version read from Form1.VersionActual and offers links to a website and three
''' social pages. Clicking the button or a picture hands a fixed URL to Process.Start, which opens
''' it with the system's default handler. Each picture swaps between two images, one set on
''' MouseHover and the _byn variant set on MouseLeave. Every image or text change goes through
''' AppHelpers.InvokeOnControl.
''' </summary>
Public Class FormInfo

    Private Sub FormInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This property is shared, so it turns off cross-thread checking for all controls, not
        ' only this form's.
        Control.CheckForIllegalCrossThreadCalls = False
        AppHelpers.InvokeOnControl(Label4, New MethodInvoker(Sub()
                                                                 ' The version is read once at load, so later changes
                                                                 ' to Form1.VersionActual do not show until the form
                                                                 ' loads again.
                                                                 Label4.Text = "Version Actual: " & Form1.VersionActual
                                                             End Sub))

    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Process.Start("http://www.launcher-site.example")
    End Sub

    Private Sub PictureFace_Click(sender As Object, e As EventArgs) Handles PictureFace.Click
        Process.Start("https://www.facebook.com/ExampleLauncherPage")
    End Sub

    ''' <summary>
    ''' MouseHover fires only after the pointer rests on the picture for a moment, so the hover
    ''' image appears with a short delay. MouseLeave restores the other image as soon as the pointer
    ''' leaves.
    ''' </summary>
    Private Sub PictureFace_MouseHover(sender As Object, e As EventArgs) Handles PictureFace.MouseHover
        AppHelpers.InvokeOnControl(PictureFace, New MethodInvoker(Sub()
                                                                      PictureFace.Image = ImageResources.faceeek
                                                                  End Sub))
    End Sub

    Private Sub PictureFace_MouseLeave(sender As Object, e As EventArgs) Handles PictureFace.MouseLeave
        AppHelpers.InvokeOnControl(PictureFace, New MethodInvoker(Sub()
                                                                      PictureFace.Image = ImageResources.faceeek_byn
                                                                  End Sub))
    End Sub

    Private Sub PictureTwitter_Click(sender As Object, e As EventArgs) Handles PictureTwitter.Click
        Process.Start("https://twitter.com/ExampleLauncherUser")
    End Sub

    Private Sub PictureTwitter_MouseHover(sender As Object, e As EventArgs) Handles PictureTwitter.MouseHover
        AppHelpers.InvokeOnControl(PictureTwitter, New MethodInvoker(Sub()
                                                                         PictureTwitter.Image = ImageResources.twittereek
                                                                     End Sub))
    End Sub

    ''' <summary>
    ''' Puts back the _byn image so the picture looks as it did before the hover.
    ''' </summary>
    Private Sub PictureTwitter_MouseLeave(sender As Object, e As EventArgs) Handles PictureTwitter.MouseLeave
        AppHelpers.InvokeOnControl(PictureTwitter, New MethodInvoker(Sub()
                                                                         PictureTwitter.Image = ImageResources.twittereek_byn
                                                                     End Sub))
    End Sub

    ''' <summary>
    ''' Like the other link handlers, this passes a fixed address straight to Process.Start.
    ''' </summary>
    Private Sub PictureYoutube_Click(sender As Object, e As EventArgs) Handles PictureYoutube.Click
        Process.Start("https://www.youtube.com/channel/EXAMPLE_CHANNEL_ID")
    End Sub

    Private Sub PictureYoutube_MouseHover(sender As Object, e As EventArgs) Handles PictureYoutube.MouseHover
        AppHelpers.InvokeOnControl(PictureYoutube, New MethodInvoker(Sub()
                                                                         PictureYoutube.Image = ImageResources.youtubeek
                                                                     End Sub))
    End Sub

    Private Sub PictureYoutube_MouseLeave(sender As Object, e As EventArgs) Handles PictureYoutube.MouseLeave
        AppHelpers.InvokeOnControl(PictureYoutube, New MethodInvoker(Sub()
                                                                         ' Restores ImageResources.youbueek_byn, the
                                                                         ' counterpart of the youtubeek image set on hover.
                                                                         PictureYoutube.Image = ImageResources.youbueek_byn
                                                                     End Sub))
    End Sub
End Class
