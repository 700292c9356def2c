' Composes three icon slots onto the base image. setIcon routes a key to one of three loaders,
' each of which fills a ZimG2 holder and sets that holder's Draw flag. redrawImgDS rebuilds
' bmDSBMP, paints the three holders at fixed positions and clones the result to bmDSScreen.
' redrawImgDSScreen then adds borders to that copy only, along with labels 2 to 4. A loader must
' run before a redraw for its image to appear.
Imports System.Drawing.Drawing2D

Public Class clsIcon
    Inherits ZDS2

    ''' <summary>
    ''' Each slot's holder, pixel offsets and crop flag are passed together to drawIcon; the offsets
    ''' matter only when cropping is off, because drawIcon zeroes them when cropping.
    ''' </summary>
    Public iconGame As ZimG2 = New ZimG2
    Public iconMedia As ZimG2 = New ZimG2
    Public iconSlot2 As ZimG2 = New ZimG2
    Public iconGameXShift As Integer = 0
    Public iconMediaXShift As Integer = 0
    Public iconSlot2XShift As Integer = 0
    Public iconGameYShift As Integer = 0
    Public iconMediaYShift As Integer = 0
    Public iconSlot2YShift As Integer = 0
    Public DrawGameIcon As Boolean = False
    Public DrawMediaIcon As Boolean = False
    Public DrawSlot2Icon As Boolean = False
    Public CropGameIcon As Boolean = True
    Public CropMediaIcon As Boolean = True
    Public CropSlot2Icon As Boolean = True

    Public IconBorderColor As Color = Color.Brown
    Public Label02Color As Color = Color.White
    Public Label03Color As Color = Color.White
    Public Label04Color As Color = Color.White

    ''' <summary>
    ''' Sizes every holder to the 73 by 72 slot area, which matches the crop size drawIcon enforces
    ''' and the inside of the 74 by 73 border rectangles.
    ''' </summary>
    Sub New()
        iconGame.Is24Bit = False
        iconMedia.Is24Bit = False
        iconSlot2.Is24Bit = False
        iconGame.DrawBackground = True
        iconMedia.DrawBackground = True
        iconSlot2.DrawBackground = True

        iconGame.Width = 73
        iconGame.Height = 72
        iconMedia.Width = 73
        iconMedia.Height = 72
        iconSlot2.Width = 73
        iconSlot2.Height = 72
    End Sub

    Sub setIcon(ByVal sIcon As String, ByVal sFileName As String)
        ' Keys are compared in upper case, so "ico02" selects setMediaIcon; an unmatched key
        ' changes nothing.
        Select Case sIcon.ToUpper
            Case "ICO01"
                setGameIcon(sFileName)
            Case "ICO02"
                setMediaIcon(sFileName)
            Case "ICO03"
                setSlot2Icon(sFileName)
        End Select
    End Sub

    Sub setGameIcon(ByVal sFileName As String)
        ' An empty name clears the image but still sets the flag. Otherwise a name ending in
        ' ".ico" in any letter case goes through loadIco with 128 and any other name through
        ' loadImg, and the holder is set to FitScreen and MiddleCenter.
        If sFileName = "" Then
            iconGame.Image = Nothing
            DrawGameIcon = True
        Else
            If Right(sFileName, 4).ToLower = ".ico" Then
                iconGame.Image = loadIco(sFileName, 128)
            Else
                iconGame.Image = loadImg(sFileName)
            End If
            iconGame.ImageSizeMode = ZimG2.SizeMode.FitScreen
            iconGame.ImageAlignment = ZimG2.Alignment.MiddleCenter
            DrawGameIcon = True
        End If
    End Sub

    ''' <summary>
    ''' Same steps as setGameIcon, applied to iconMedia.
    ''' </summary>
    Sub setMediaIcon(ByVal sFileName As String)
        If sFileName = "" Then
            iconMedia.Image = Nothing
            DrawMediaIcon = True
        Else
            If Right(sFileName, 4).ToLower = ".ico" Then
                iconMedia.Image = loadIco(sFileName, 128)
            Else
                iconMedia.Image = loadImg(sFileName)
            End If
            iconMedia.ImageSizeMode = ZimG2.SizeMode.FitScreen
            iconMedia.ImageAlignment = ZimG2.Alignment.MiddleCenter
            DrawMediaIcon = True
        End If
    End Sub

    ''' <summary>
    ''' Same steps as setGameIcon, applied to iconSlot2.
    ''' </summary>
    Sub setSlot2Icon(ByVal sFileName As String)
        If sFileName = "" Then
            iconSlot2.Image = Nothing
            DrawSlot2Icon = True
        Else
            If Right(sFileName, 4).ToLower = ".ico" Then
                iconSlot2.Image = loadIco(sFileName, 128)
            Else
                iconSlot2.Image = loadImg(sFileName)
            End If
            iconSlot2.ImageSizeMode = ZimG2.SizeMode.FitScreen
            iconSlot2.ImageAlignment = ZimG2.Alignment.MiddleCenter
            DrawSlot2Icon = True
        End If
    End Sub

    Friend Overrides Sub redrawImgDS()
        bmDSBMP = RedrawImg()
        ' Icons are drawn into bmDSBMP before the clone, so bmDSScreen carries them as well.
        drawIcon(iconGame, 1, iconGameXShift, iconGameYShift, CropGameIcon)
        drawIcon(iconMedia, 2, iconMediaXShift, iconMediaYShift, CropMediaIcon)
        drawIcon(iconSlot2, 3, iconSlot2XShift, iconSlot2YShift, CropSlot2Icon)
        bmDSScreen = bmDSBMP.Clone
    End Sub

    Friend Overrides Sub redrawImgDSScreen()
        ' redrawImgDS must run first because it replaces bmDSScreen, which would discard anything
        ' drawn on it earlier.
        redrawImgDS()
        drawIconsBoundary(IconBorderColor)
        drawLabel(2, Label02Color, 12)
        drawLabel(3, Label03Color, 12)
        drawLabel(4, Label04Color, 12)
    End Sub

    Sub drawIconsBoundary(ByVal cColor As Color)
        ' Each rectangle starts one pixel up and left of its icon (10,62 becomes 9,61), so the
        ' outline sits just outside the 73 by 72 icon area; the pen is disposed in Finally even
        ' when drawing fails.
        Dim myPen As New Pen(cColor)
        Try
            initMyGraphic(bmDSScreen)
            gpMyGraphic.DrawRectangle(myPen, 9, 61, 74, 73)
            gpMyGraphic.DrawRectangle(myPen, 91, 61, 74, 73)
            gpMyGraphic.DrawRectangle(myPen, 173, 61, 74, 73)
            gpMyGraphic.Dispose()
        Catch ex As Exception
            errorBox(ex.Message, "ZimG2")
        Finally
            myPen.Dispose()
        End Try
    End Sub

    Sub drawIcon(ByVal zimgTemp As ZimG2, ByVal iPos As Integer, Optional ByVal iXAdj As Integer = 0, Optional ByVal iYAdj As Integer = 0, Optional ByVal bCrop As Boolean = True)
        Dim iStartX As Integer = 0
        Dim iStartY As Integer = 0
        Try
            initMyGraphic(bmDSBMP)
            iStartY = 62
            ' Slots 1, 2 and 3 start at x 10, 92 and 174, which are 82 pixels apart, all at y 62;
            ' any other iPos leaves x at 0.
            Select Case iPos
                Case 1
                    iStartX = 10
                Case 2
                    iStartX = 92
                Case 3
                    iStartX = 174
            End Select

            ' Cropping forces the 73 by 72 slot size and discards the caller's offsets. Without
            ' cropping, the holder takes iRWidth and iRHeight and its own shifts are zeroed before
            ' rendering.
            If bCrop Then
                zimgTemp.Width = 73
                zimgTemp.Height = 72
                iXAdj = 0
                iYAdj = 0
            Else
                zimgTemp.Width = zimgTemp.iRWidth
                zimgTemp.Height = zimgTemp.iRHeight
                zimgTemp.iXShift = 0
                zimgTemp.iYShift = 0
            End If

            ' For example, slot 2 uncropped with iXAdj 5 and iYAdj -3 is drawn at 97, 59.
            iStartX += iXAdj
            iStartY += iYAdj
            gpMyGraphic.DrawImage(zimgTemp.RedrawImg, iStartX, iStartY)
            gpMyGraphic.Dispose()

            ' The offsets are copied onto the holder only after RedrawImg has run with zero
            ' shifts.
            If bCrop = False Then
                zimgTemp.iXShift = iXAdj
                zimgTemp.iYShift = iYAdj
            End If
        Catch ex As Exception
            errorBox(ex.Message, "ZimG2")
        End Try
    End Sub
End Class
