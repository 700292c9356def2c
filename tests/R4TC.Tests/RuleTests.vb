Imports R4TC

''' <summary>The drawing rules that every screen job rests on, and the colour text of theme and project files.</summary>
Public Class RuleTests

    ''' <summary>
    ''' Draws a blank picture on a 256x192 screen. Scale mode gets 50%, so 400x100 draws at 200x50.
    ''' </summary>
    Private Shared Function Drawn(ByVal w As Integer, ByVal h As Integer, ByVal mode As ZimG2.SizeMode) As ZimG2
        Dim z As New ZimG2(New Bitmap(w, h), 256, 192)
        z.ImageSizeMode = mode
        If mode = ZimG2.SizeMode.Scale Then z.Scale = 50
        z.RedrawImg()
        Return z
    End Function

    ''' <summary>
    ''' FitScreen of 400x100 uses 256/400 = 0.64, giving 256x64, centred at y (192−64)/2 = 64. For
    ''' 100x400 it uses 192/400 = 0.48, giving 48x192 at x 104. FitHeight makes 768x192 at x −256,
    ''' and FitWidth makes 256x1024 at y −416. Zoom shrinks 400x100 to 256x64, but leaves 100x50
    ''' alone.
    ''' </summary>
    <Theory>
    <InlineData(ZimG2.SizeMode.NoChange, 400, 100, 400, 100, 0, 0)>
    <InlineData(ZimG2.SizeMode.FitScreen, 400, 100, 256, 64, 0, 64)>
    <InlineData(ZimG2.SizeMode.FitScreen, 100, 400, 48, 192, 104, 0)>
    <InlineData(ZimG2.SizeMode.FitHeight, 400, 100, 768, 192, -256, 0)>
    <InlineData(ZimG2.SizeMode.FitWidth, 100, 400, 256, 1024, 0, -416)>
    <InlineData(ZimG2.SizeMode.Stretch, 400, 100, 256, 192, 0, 0)>
    <InlineData(ZimG2.SizeMode.Scale, 400, 100, 200, 50, 0, 0)>
    <InlineData(ZimG2.SizeMode.Zoom, 400, 100, 256, 64, 0, 0)>
    <InlineData(ZimG2.SizeMode.Zoom, 100, 50, 100, 50, 0, 0)>
    Sub SizeModesGiveTheDrawnSizeAndPlace(ByVal mode As ZimG2.SizeMode, ByVal w As Integer, ByVal h As Integer, ByVal rw As Integer, ByVal rh As Integer, ByVal x As Integer, ByVal y As Integer)
        Dim z = Drawn(w, h, mode)
        Assert.Equal({rw, rh, x, y}, {z.iRWidth, z.iRHeight, z.iXShift, z.iYShift})
        ' After drawing, the mode becomes Scale and the alignment Custom, so the result is kept as
        ' a scale and a shift.
        Assert.Equal(ZimG2.SizeMode.Scale, z.ImageSizeMode)
        Assert.Equal(ZimG2.Alignment.Custom, z.ImageAlignment)
    End Sub

    ''' <summary>
    ''' For a 100x50 picture, centre x is (256−100)/2 = 78 and right is 156. Middle y is (192−50)/2
    ''' = 71 and bottom is 142. Custom keeps the preset 7, 9.
    ''' </summary>
    <Theory>
    <InlineData(ZimG2.Alignment.TopLeft, 0, 0)>
    <InlineData(ZimG2.Alignment.TopCenter, 78, 0)>
    <InlineData(ZimG2.Alignment.TopRight, 156, 0)>
    <InlineData(ZimG2.Alignment.MiddleLeft, 0, 71)>
    <InlineData(ZimG2.Alignment.MiddleCenter, 78, 71)>
    <InlineData(ZimG2.Alignment.MiddleRight, 156, 71)>
    <InlineData(ZimG2.Alignment.BottomLeft, 0, 142)>
    <InlineData(ZimG2.Alignment.BottomCenter, 78, 142)>
    <InlineData(ZimG2.Alignment.BottomRight, 156, 142)>
    <InlineData(ZimG2.Alignment.Custom, 7, 9)>
    Sub AlignmentPlacesThePicture(ByVal a As ZimG2.Alignment, ByVal x As Integer, ByVal y As Integer)
        Dim z As New ZimG2(New Bitmap(100, 50), 256, 192)
        z.iXShift = 7 : z.iYShift = 9
        z.ImageAlignment = a
        z.RedrawImg()
        Assert.Equal({x, y}, {z.iXShift, z.iYShift})
    End Sub

    <Fact>
    Sub ScaleAndMaskTransparencyAreClamped()
        Dim z As New ZimG2(New Bitmap(10, 10), 256, 192)
        ' Scale is clamped to the range 0 to 1000 as soon as it is set.
        z.Scale = 5000
        Assert.Equal(1000.0, z.Scale)
        z.Scale = -5
        Assert.Equal(0.0, z.Scale)
        ' Fitting 10x10 to the screen would be 1920%: it stops at 1000%, ten times the size.
        z.ImageSizeMode = ZimG2.SizeMode.FitScreen
        z.RedrawImg()
        Assert.Equal({1000.0, 100.0}, {z.Scale, CDbl(z.iRWidth)})

        z.IsDrawMask = True
        ' MaskTrans is checked only after RedrawImg, which brings it into the range 0 to 255.
        z.MaskTrans = 400
        z.RedrawImg()
        Assert.Equal(255, z.MaskTrans)
        z.MaskTrans = -10
        z.RedrawImg()
        Assert.Equal(0, z.MaskTrans)
    End Sub

    <Fact>
    Sub ColoursAreWrittenAsRrggbbAndABadValueReadsAsWhite()
        UI.Run(Sub()
                   Dim f = UI.NewMain()
                   ' ColorToHEX writes six lower-case hex digits with no "#". Brown is 165, 42,
                   ' 42.
                   Assert.Equal("a52a2a", UI.Invoke(f, "ColorToHEX", Color.Brown))
                   Assert.Equal(Color.FromArgb(165, 42, 42).ToArgb, DirectCast(UI.Invoke(f, "HexToColor", "a52a2a"), Color).ToArgb)
                   ' Text with non-hex digits, a leading "#", or nothing at all reads as white.
                   For Each bad In {"zz0000", "#a52a2a", ""}
                       Assert.Equal(Color.White.ToArgb, DirectCast(UI.Invoke(f, "HexToColor", bad), Color).ToArgb)
                   Next
                   UI.Close(f)
               End Sub)
    End Sub
End Class
