''' <summary>
''' Rebuilds bmDSBMP and clones it into bmDSScreen, then the screen pass calls drawRect for 14 in
''' gray.
''' </summary>
Public Class clsGBA
    Inherits ZDS2

    Friend Overrides Sub redrawImgDS()
        bmDSBMP = RedrawImg()
        bmDSScreen = bmDSBMP.Clone
    End Sub

    Friend Overrides Sub redrawImgDSScreen()
        redrawImgDS()
        drawRect(14, Color.Gray)
    End Sub
End Class
