''' <summary>
''' Rebuilds bmDSBMP and clones it into bmDSScreen, then the screen pass calls drawLabel for 0 with
''' Label00Color and 12.
''' </summary>
Public Class clsLogo
    Inherits ZDS2

    Public Label00Color As Color = Color.Black

    Friend Overrides Sub redrawImgDS()
        bmDSBMP = RedrawImg()
        bmDSScreen = bmDSBMP.Clone
    End Sub

    Friend Overrides Sub redrawImgDSScreen()
        redrawImgDS()
        drawLabel(0, Label00Color, 12)
    End Sub
End Class
