''' <summary>
''' Abstract base for a 256x192 screen image built on ZimG2. Subclasses supply redrawImgDS and
''' redrawImgDSScreen, which fill bmDSBMP and bmDSScreen. getDSBMP and getDSScreen call the matching
''' redraw first and then return the field. drawLabel and drawRect paint one table entry onto
''' bmDSScreen, so they need that bitmap to exist already. Each drawing step opens gpMyGraphic on a
''' target bitmap through initMyGraphic and disposes it afterwards, and any exception is reported
''' through errorBox instead of being thrown.
''' </summary>
Public MustInherit Class ZDS2
    Inherits ZimG2

    ''' <summary>
    ''' iLblX, iLblY and sLbl are parallel tables of 15 entries read with the same index iPos. An
    ''' index outside 0–14 throws before any Try block runs, so all three must keep the same length.
    ''' </summary>
    Friend iLblX() As Integer
    Friend iLblY() As Integer
    Friend sLbl() As String
    ''' <summary>
    ''' Both bitmaps start as Nothing here and are filled only by the subclass redraw methods.
    ''' </summary>
    Friend bmDSBMP As System.Drawing.Bitmap
    Friend bmDSScreen As System.Drawing.Bitmap

    Friend MustOverride Sub redrawImgDS()
    Friend MustOverride Sub redrawImgDSScreen()

    Public Sub New()
        Me.iLblX = New Integer() {133, 1, -2, 110, 205, 0, 4, 4, 4, -1, 252, 3, 3, 3, 1}
        Me.iLblY = New Integer() {172, 1, 172, 172, 172, -2, 34, 22, 10, 12, 11, 78, 98, 110, 1}
        Me.sLbl = New String() {"R4DS English Version", "", "v9.99", "GAME", _
                   "99:99:99", "[0] GAME", "_DS_.DAT", "_SYSTEM_", _
                   "EBOOK", "", "", "Last modified: 01/17/1986", _
                   "Theme is created using", "R4 Theme Creator Gallanex", ""}

        ' Ready to render a DS-Screen
        Me.bmDSBMP = Nothing
        Me.bmDSScreen = Nothing

        ' The inherited width and height set the size of the converted copy made in getDSBMP.
        Me.iMWidth = 256
        Me.iMHeight = 192
    End Sub

    Public Function getDSBMP(Optional ByVal needsConvert As Boolean = False, _
                             Optional ByVal pixelFormat As System.Drawing.Imaging.PixelFormat = Imaging.PixelFormat.Format16bppRgb555) As System.Drawing.Bitmap

        redrawImgDS()
        If needsConvert Then
            ' With conversion, bmDSBMP is drawn, stretched to 256x192, into a new bitmap of the
            ' requested pixel format, which defaults to 16bpp RGB555. Without conversion, the
            ' caller gets the bmDSBMP field itself rather than a copy.
            Dim bmTmp As New System.Drawing.Bitmap(Me.iMWidth, Me.iMHeight, pixelFormat)
            Try
                Me.initMyGraphic(bmTmp)
                Me.gpMyGraphic.DrawImage(Me.bmDSBMP, 0, 0, Me.iMWidth, Me.iMHeight)
                Me.gpMyGraphic.Dispose()
            Catch ex As Exception
                ' After a drawing error the message is shown and bmTmp is still returned, possibly
                ' unpainted.
                Me.errorBox(ex.Message, "ZimG2")
            End Try

            getDSBMP = bmTmp
        Else
            getDSBMP = bmDSBMP
        End If
    End Function

    Public Function getDSScreen() As System.Drawing.Bitmap

        redrawImgDSScreen()

        getDSScreen = bmDSScreen
    End Function

    Public Sub drawLabel(ByVal iPos As Integer, ByVal cColor As System.Drawing.Color, Optional ByVal fontSize As Integer = 12)
        Dim iPosX As Integer = Me.iLblX(iPos)
        Dim iPosY As Integer = Me.iLblY(iPos)
        Dim sbrTmp As New System.Drawing.SolidBrush(cColor)
        ' The size is in pixels because of GraphicsUnit.Pixel, so the default of 12 means 12 px.
        Dim fntTmp As New System.Drawing.Font("Arial", fontSize, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Try
            Me.initMyGraphic(bmDSScreen)
            ' The text of entry iPos is drawn with its top-left corner at (iLblX(iPos),
            ' iLblY(iPos)).
            Me.gpMyGraphic.DrawString(Me.sLbl(iPos), fntTmp, sbrTmp, iPosX, iPosY)
            Me.gpMyGraphic.Dispose()
        Catch ex As Exception
            Me.errorBox(ex.Message, "ZimG2")
        Finally
            sbrTmp.Dispose()
            fntTmp.Dispose()
        End Try
    End Sub

    Public Sub drawRect(ByVal iPos As Integer, ByVal cColor As System.Drawing.Color)
        Dim iPosX As Integer = Me.iLblX(iPos)
        Dim iPosY As Integer = Me.iLblY(iPos)
        Dim iWidth As Integer
        Dim iHeight As Integer

        ' Only positions 9, 10 and 12 set a size here. Any other position that reaches Case Else
        ' fills a 0x0 rectangle, which paints nothing. Example: iPos 9 fills 258x11 starting at
        ' (-1, 12).
        If iPos = 9 Then
            iWidth = 258
            iHeight = 11
        ElseIf iPos = 10 Then
            iWidth = 5
            iHeight = 192
        ElseIf iPos = 12 Then
            ' Position 12 ignores its table coordinates and places the logo at (32, 24).
            iPosX = 32
            iPosY = 24
            iWidth = 192
            iHeight = 48
        End If

        Dim sbrTmp As New System.Drawing.SolidBrush(cColor)
        Try
            Me.initMyGraphic(bmDSScreen)
            Select Case iPos
                ' Case 12 draws three resource images in order: the logo, a 256x24 strip along the
                ' top edge, and a 64x32 image at (96, 148). Cases 12 and 14 ignore cColor.
                Case 12
                    Me.gpMyGraphic.DrawImage(My.Resources.Resources.logo, iPosX, iPosY, 193, 49)
                    Me.gpMyGraphic.DrawImage(My.Resources.Resources.bckgrd_2_up, 0, 0, 256, 24)

                    Me.gpMyGraphic.DrawImage(My.Resources.Resources.cheat, 96, 148, 64, 32)

                Case 14
                    ' The 240x160 frame at (8, 16) leaves 8 px on each side horizontally and 16 px
                    ' above and below, so it is centred on the 256x192 screen.
                    Me.gpMyGraphic.DrawImage(My.Resources.Resources.gbaframe, 8, 16, 240, 160)
                Case Else
                    Me.gpMyGraphic.FillRectangle(sbrTmp, iPosX, iPosY, iWidth, iHeight)
            End Select

            Me.gpMyGraphic.Dispose()
        Catch ex As Exception
            Me.errorBox(ex.Message, "ZimG2")
        Finally
            sbrTmp.Dispose()
        End Try
    End Sub

End Class
