''' <summary>
''' Rebuilds bmDSBMP and clones it into bmDSScreen, then calls drawLabel for 11 to 13 with 12 and
''' drawRect for 12 in red; labels 12 and 13 both use Label12Color.
''' </summary>
Public Class clsBK2
    Inherits ZDS2

    Public Label11Color As Color = Color.Black
    Public Label12Color As Color = Color.Black

    Friend Overrides Sub redrawImgDS()
        bmDSBMP = RedrawImg()
        bmDSScreen = bmDSBMP.Clone
    End Sub

    Friend Overrides Sub redrawImgDSScreen()
        redrawImgDS()
        drawLabel(11, Label11Color, 12)
        drawLabel(12, Label12Color, 12)
        drawLabel(13, Label12Color, 12)
        drawRect(12, Color.Red)
    End Sub
End Class
