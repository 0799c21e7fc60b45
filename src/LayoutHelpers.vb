Imports DevExpress.XtraEditors

''' <summary>
''' The column offset that Form1.Cuadricula shares with the layouts of its eight groups.
''' </summary>
''' <remarks>
''' Cuadricula starts every group at 11,23 and adds 89 to both values for each of the group's
''' five slots. OffsetX is the left edge of a slot's 83-pixel label and OffsetY the left edge of
''' its 58-pixel picture, centred above the label 12 pixels further right; the group's layout
''' gives the row. Five columns (labels at 11, 100, 189, 278 and 367) and eight rows of
''' RowHeight pixels make the grid of 40 icons.
''' </remarks>
Public Class LayoutOffset

    ''' <summary>Top of the first row's pictures.</summary>
    Friend Const FirstRowTop As Integer = 12
    ''' <summary>Distance from the top of one row to the top of the next.</summary>
    Friend Const RowHeight As Integer = 95
    ''' <summary>Distance from the top of a picture to the top of its label below it.</summary>
    Friend Const LabelTop As Integer = 60

    Public OffsetX As Integer
    Public OffsetY As Integer

    Public Sub New(other As LayoutOffset)
        If other IsNot Nothing Then
            OffsetX = other.OffsetX
            OffsetY = other.OffsetY
        End If
    End Sub

End Class

''' <summary>
''' Places slots 1-5 (label and picture) in the first row of Form1's grid, at the column
''' the shared offset holds when each Position call runs.
''' </summary>
Public Class LabelPictureLayoutFifth

    Private Const RowTop As Integer = LayoutOffset.FirstRowTop + 0 * LayoutOffset.RowHeight

    Public FifthLayoutOffset As LayoutOffset
    Public FifthTitleLabel As LabelControl
    Public FifthThumbnailPicture As PictureEdit

    Public Sub New(other As LabelPictureLayoutFifth)
        If other IsNot Nothing Then
            FifthLayoutOffset = other.FifthLayoutOffset
            FifthTitleLabel = other.FifthTitleLabel
            FifthThumbnailPicture = other.FifthThumbnailPicture
        End If
    End Sub

    Public Sub PositionFifthLabel()
        FifthTitleLabel.Location = New Point(FifthLayoutOffset.OffsetX, RowTop + LayoutOffset.LabelTop)
    End Sub

    Public Sub PositionFifthPicture()
        FifthThumbnailPicture.Location = New Point(FifthLayoutOffset.OffsetY, RowTop)
    End Sub

End Class

''' <summary>
''' Places slots 6-10 (label and picture) in the second row of Form1's grid, at the column
''' the shared offset holds when each Position call runs.
''' </summary>
Public Class LabelPictureLayoutEighth

    Private Const RowTop As Integer = LayoutOffset.FirstRowTop + 1 * LayoutOffset.RowHeight

    Public EighthLayoutOffset As LayoutOffset
    Public EighthTitleLabel As LabelControl
    Public EighthThumbnailPicture As PictureEdit

    Public Sub New(other As LabelPictureLayoutEighth)
        If other IsNot Nothing Then
            EighthLayoutOffset = other.EighthLayoutOffset
            EighthTitleLabel = other.EighthTitleLabel
            EighthThumbnailPicture = other.EighthThumbnailPicture
        End If
    End Sub

    Public Sub PositionEighthLabel()
        EighthTitleLabel.Location = New Point(EighthLayoutOffset.OffsetX, RowTop + LayoutOffset.LabelTop)
    End Sub

    Public Sub PositionEighthPicture()
        EighthThumbnailPicture.Location = New Point(EighthLayoutOffset.OffsetY, RowTop)
    End Sub

End Class

''' <summary>
''' Places slots 11-15 (label and picture) in the third row of Form1's grid, at the column
''' the shared offset holds when each Position call runs.
''' </summary>
Public Class LabelPictureLayoutThird

    Private Const RowTop As Integer = LayoutOffset.FirstRowTop + 2 * LayoutOffset.RowHeight

    Public ThirdLayoutOffset As LayoutOffset
    Public ThirdTitleLabel As LabelControl
    Public ThirdThumbnailPicture As PictureEdit

    Public Sub New(other As LabelPictureLayoutThird)
        If other IsNot Nothing Then
            ThirdLayoutOffset = other.ThirdLayoutOffset
            ThirdTitleLabel = other.ThirdTitleLabel
            ThirdThumbnailPicture = other.ThirdThumbnailPicture
        End If
    End Sub

    Public Sub PositionThirdLabel()
        ThirdTitleLabel.Location = New Point(ThirdLayoutOffset.OffsetX, RowTop + LayoutOffset.LabelTop)
    End Sub

    Public Sub PositionThirdPicture()
        ThirdThumbnailPicture.Location = New Point(ThirdLayoutOffset.OffsetY, RowTop)
    End Sub

End Class

''' <summary>
''' Places slots 16-20 (label and picture) in the fourth row of Form1's grid, at the column
''' the shared offset holds when each Position call runs.
''' </summary>
Public Class LabelPictureLayoutTop

    Private Const RowTop As Integer = Global.ValmeLio.LayoutOffset.FirstRowTop + 3 * Global.ValmeLio.LayoutOffset.RowHeight

    Public LayoutOffset As LayoutOffset
    Public TitleLabel As LabelControl
    Public ThumbnailPicture As PictureEdit

    Public Sub New(other As LabelPictureLayoutTop)
        If other IsNot Nothing Then
            LayoutOffset = other.LayoutOffset
            TitleLabel = other.TitleLabel
            ThumbnailPicture = other.ThumbnailPicture
        End If
    End Sub

    Public Sub PositionLabel()
        TitleLabel.Location = New Point(LayoutOffset.OffsetX, RowTop + Global.ValmeLio.LayoutOffset.LabelTop)
    End Sub

    Public Sub PositionPicture()
        ThumbnailPicture.Location = New Point(LayoutOffset.OffsetY, RowTop)
    End Sub

End Class

''' <summary>
''' Places slots 21-25 (label and picture) in the fifth row of Form1's grid, at the column
''' the shared offset holds when each Position call runs.
''' </summary>
Public Class LabelPictureLayoutSeventh

    Private Const RowTop As Integer = LayoutOffset.FirstRowTop + 4 * LayoutOffset.RowHeight

    Public SeventhLayoutOffset As LayoutOffset
    Public SeventhTitleLabel As LabelControl
    Public SeventhThumbnailPicture As PictureEdit

    Public Sub New(other As LabelPictureLayoutSeventh)
        If other IsNot Nothing Then
            SeventhLayoutOffset = other.SeventhLayoutOffset
            SeventhTitleLabel = other.SeventhTitleLabel
            SeventhThumbnailPicture = other.SeventhThumbnailPicture
        End If
    End Sub

    Public Sub PositionSeventhLabel()
        SeventhTitleLabel.Location = New Point(SeventhLayoutOffset.OffsetX, RowTop + LayoutOffset.LabelTop)
    End Sub

    Public Sub PositionSeventhPicture()
        SeventhThumbnailPicture.Location = New Point(SeventhLayoutOffset.OffsetY, RowTop)
    End Sub

End Class

''' <summary>
''' Places slots 26-30 (label and picture) in the sixth row of Form1's grid, at the column
''' the shared offset holds when each Position call runs.
''' </summary>
Public Class LabelPictureLayoutFourth

    Private Const RowTop As Integer = LayoutOffset.FirstRowTop + 5 * LayoutOffset.RowHeight

    Public FourthLayoutOffset As LayoutOffset
    Public FourthTitleLabel As LabelControl
    Public FourthThumbnailPicture As PictureEdit

    Public Sub New(other As LabelPictureLayoutFourth)
        If other IsNot Nothing Then
            FourthLayoutOffset = other.FourthLayoutOffset
            FourthTitleLabel = other.FourthTitleLabel
            FourthThumbnailPicture = other.FourthThumbnailPicture
        End If
    End Sub

    Public Sub PositionFourthLabel()
        FourthTitleLabel.Location = New Point(FourthLayoutOffset.OffsetX, RowTop + LayoutOffset.LabelTop)
    End Sub

    Public Sub PositionFourthPicture()
        FourthThumbnailPicture.Location = New Point(FourthLayoutOffset.OffsetY, RowTop)
    End Sub

End Class

''' <summary>
''' Places slots 31-35 (label and picture) in the seventh row of Form1's grid, at the column
''' the shared offset holds when each Position call runs.
''' </summary>
Public Class LabelPictureLayoutSecond

    Private Const RowTop As Integer = LayoutOffset.FirstRowTop + 6 * LayoutOffset.RowHeight

    Public SecondLayoutOffset As LayoutOffset
    Public SecondTitleLabel As LabelControl
    Public SecondThumbnailPicture As PictureEdit

    Public Sub New(other As LabelPictureLayoutSecond)
        If other IsNot Nothing Then
            SecondLayoutOffset = other.SecondLayoutOffset
            SecondTitleLabel = other.SecondTitleLabel
            SecondThumbnailPicture = other.SecondThumbnailPicture
        End If
    End Sub

    Public Sub PositionSecondLabel()
        SecondTitleLabel.Location = New Point(SecondLayoutOffset.OffsetX, RowTop + LayoutOffset.LabelTop)
    End Sub

    Public Sub PositionSecondPicture()
        SecondThumbnailPicture.Location = New Point(SecondLayoutOffset.OffsetY, RowTop)
    End Sub

End Class

''' <summary>
''' Places slots 36-40 (label and picture) in the eighth row of Form1's grid, at the column
''' the shared offset holds when each Position call runs.
''' </summary>
Public Class LabelPictureLayoutSixth

    Private Const RowTop As Integer = LayoutOffset.FirstRowTop + 7 * LayoutOffset.RowHeight

    Public SixthLayoutOffset As LayoutOffset
    Public SixthTitleLabel As LabelControl
    Public SixthThumbnailPicture As PictureEdit

    Public Sub New(other As LabelPictureLayoutSixth)
        If other IsNot Nothing Then
            SixthLayoutOffset = other.SixthLayoutOffset
            SixthTitleLabel = other.SixthTitleLabel
            SixthThumbnailPicture = other.SixthThumbnailPicture
        End If
    End Sub

    Public Sub PositionSixthLabel()
        SixthTitleLabel.Location = New Point(SixthLayoutOffset.OffsetX, RowTop + LayoutOffset.LabelTop)
    End Sub

    Public Sub PositionSixthPicture()
        SixthThumbnailPicture.Location = New Point(SixthLayoutOffset.OffsetY, RowTop)
    End Sub

End Class
