''' <summary>
''' Rebuilds bmDSBMP with RedrawImg and copies it into bmDSScreen. The screen pass then redoes that
''' rebuild, calls drawRect for 9 and 10 and drawLabel for 5 to 8 with 11 as the last argument, each
''' using a public colour field callers may change.
''' </summary>
Public Class clsBK1
    Inherits ZDS2

    Public Label05Color As Color = Color.White
    Public Label06Color As Color = Color.Black
    Public Label07Color As Color = Color.Brown
    Public Label08Color As Color = Color.Red
    Public Label09Color As Color = Color.Blue
    Public Label10Color As Color = Color.Aqua

    Friend Overrides Sub redrawImgDS()
        bmDSBMP = RedrawImg()
        bmDSScreen = bmDSBMP.Clone
    End Sub

    Friend Overrides Sub redrawImgDSScreen()
        redrawImgDS()
        drawRect(9, Label09Color)
        drawRect(10, Label10Color)
        drawLabel(5, Label05Color, 11)
        drawLabel(6, Label06Color, 11)
        drawLabel(7, Label07Color, 11)
        drawLabel(8, Label08Color, 11)
    End Sub
End Class
