Imports DevExpress.XtraEditors

''' <summary>
''' Fills a main-window card (the picture and label of one instance slot) for a new instance made
''' in FormVanilla: the picture from the icon file, the label from the name typed in the form.
''' Each step is a Sub without arguments so that it can be queued on the card's control.
''' </summary>
Public Class CardBinder

    ''' <summary>The form whose name box gives the card's text.</summary>
    Public Owner As FormVanilla
    Public CardImage As PictureEdit
    Public CardLabel As LabelControl
    ''' <summary>Path of the icon file shown on the card; Nothing shows the main window's default image.</summary>
    Public CardImagePath As String

    Public Sub LoadCardImage()
        CardImage.Image = If(CardImagePath Is Nothing, My.Resources.Imagenn0, AppHelpers.LoadImageFile(CardImagePath))
    End Sub

    ''' <summary>Keeps the icon's path in the Tag, from which the main window reloads a selected card's picture.</summary>
    Public Sub TagCardImage()
        CardImage.Tag = CardImagePath
    End Sub

    Public Sub ShowCardImage()
        CardImage.Visible = True
    End Sub

    Public Sub SelectCardImage()
        CardImage.Select()
    End Sub

    Public Sub SetCardLabelText()
        CardLabel.Text = Owner.TextEditNombre.Text
    End Sub

    Public Sub ShowCardLabel()
        CardLabel.Visible = True
    End Sub

End Class
