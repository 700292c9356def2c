''' <summary>
''' Renders a source image into a target bitmap of a fixed size (Width by Height), sizing it by a
''' SizeMode and placing it by an Alignment, with an optional background fill and a translucent mask
''' over the image. RedrawImg is the central path: it creates the bitmap, prepares a Graphics
''' through initMyGraphic, and computes the drawn size with FitImgSize, ZoomImgSize or inline math.
''' positionImg then stores the resulting offset in iXShift and iYShift. After each redraw the class
''' switches itself to SizeMode.Scale and Alignment.Custom, so later redraws reuse the computed
''' scale and shift until ImageSizeMode or ImageAlignment is set again. The load helpers read images
''' from disk, and the methods that catch exceptions report them through errorBox instead of
''' throwing.
''' </summary>
Public Class ZimG2
#Region "Local"
    ''' <summary>
    ''' Size of the target bitmap in pixels; every fit, every alignment and the clip region are
    ''' computed against these.
    ''' </summary>
    Protected iMWidth As Integer = 256
    Protected iMHeight As Integer = 192
    Protected bDrawBG As Boolean = True
    Protected cBGColor As Color = Color.White
    ''' <summary>
    ''' Scale as a percent of the source width, where 100 means native size. The Scale setter and
    ''' RedrawImg keep it within 0 to 1000, and RedrawImg rewrites it after every redraw that is not
    ''' in Scale mode.
    ''' </summary>
    Protected iScale As Double = 100

    ''' <summary>
    ''' Pixel offset of the image's top-left corner in the target. positionImg overwrites it for
    ''' every alignment except Custom, which is how an offset set by hand survives a redraw.
    ''' </summary>
    Public iXShift As Integer = 0
    Public iYShift As Integer = 0

    ''' <summary>
    ''' Size the image was actually drawn at by the last RedrawImg.
    ''' </summary>
    Public iRWidth As Integer = 256
    Public iRHeight As Integer = 192

    ' Mascara
    Public IsDrawMask As Boolean = False
    Public MaskColor As Color = Color.White
    ''' <summary>
    ''' Alpha of the mask fill, clamped to 0..255 at draw time.
    ''' </summary>
    Public MaskTrans As Integer = 150
    Public MaskX As Integer = 0
    Public MaskY As Integer = 0
    Public MaskWidth As Integer = 256
    Public MaskHeight As Integer = 192

    ' Bitmap
    Protected b24bit As Boolean = True
    ''' <summary>
    ''' Selects the faster Graphics settings in initMyGraphic.
    ''' </summary>
    Protected bQuick As Boolean = False
    Protected imMyImage As Image = Nothing
    Protected gpMyGraphic As Graphics = Nothing
    ''' <summary>
    ''' Last bitmap built by RedrawImg; getBitmap returns it without redrawing.
    ''' </summary>
    Protected bmMyBitmap As Bitmap = Nothing

    ' Definiert Größen- und Positionseigenschaften
    Protected smSizeMode As SizeMode = SizeMode.NoChange
    Protected amAlignment As Alignment = Alignment.TopLeft
#End Region

#Region "Module"
    Public Sub New()

    End Sub
    Public Sub New(imImage As Image)
        imMyImage = imImage
    End Sub
    Public Sub New(imImage As Image, iMaxWidth As Integer, iMaxHeight As Integer)
        imMyImage = imImage
        iMWidth = iMaxWidth
        iMHeight = iMaxHeight
    End Sub
    Public Sub New(imImage As Image, iMaxWidth As Integer, iMaxHeight As Integer, cBackgroundColor As Color)
        imMyImage = imImage
        iMWidth = iMaxWidth
        iMHeight = iMaxHeight
        cBGColor = cBackgroundColor
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' Zu Überprüfen, wenn die Anzeigeoptionen geändert:
    ''' Zoom, Scale verwenden nur von Hand gesetzt Alignement
    ''' </summary>
    ''' <value>Scale is only useable with manually set Alignement</value>
    ''' <returns>for internal use only</returns>
    ''' <remarks></remarks>
    Property ImageSizeMode As SizeMode
        Get
            Return smSizeMode
        End Get
        Set(value As SizeMode)
            ' Fit modes center the image and Stretch anchors it top-left. Zoom, Scale and NoChange
            ' leave the current alignment as it is, which may still be Custom from the last
            ' redraw.
            smSizeMode = value
            ' zentreieren für einige
            If value = SizeMode.FitScreen Or value = SizeMode.FitHeight Or value = SizeMode.FitWidth Then
                amAlignment = Alignment.MiddleCenter
                ' nur oben links für Stretch
            ElseIf value = SizeMode.Stretch Then
                amAlignment = Alignment.TopLeft
            End If
        End Set
    End Property
    ''' <summary>
    ''' definiert die Position, wo das Bild dargestellt wird, mit Verweiß auf die Größe
    ''' </summary>
    ''' <value>determines Position on Target</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property ImageAlignment As Alignment
        Get
            Return amAlignment
        End Get
        Set(value As Alignment)
            amAlignment = value
        End Set
    End Property
    ''' <summary>
    ''' setzt und holt das bild für die Manipulationen
    ''' </summary>
    ''' <value>Image to Draw on Frame</value>
    ''' <returns>Image to manipulate</returns>
    ''' <remarks></remarks>
    Property Image() As Image
        Get
            Return imMyImage
        End Get
        Set(value As Image)
            Try
                imMyImage = value
            Catch ex As Exception
                errorBox("Fail loading image:" & vbCrLf & ex.Message, My.Application.Info.AssemblyName)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Farbe des Hintergrundes
    ''' </summary>
    ''' <value>Backgroundcolour</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property BackgroundColor As Color
        Get
            Return cBGColor
        End Get
        Set(value As Color)
            cBGColor = value
        End Set
    End Property
    ''' <summary>
    ''' Setzt ob der Hintergrund gezeichnet wird oder nicht
    ''' </summary>
    ''' <value>Draw Background y/n</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property DrawBackground As Boolean
        Get
            Return bDrawBG
        End Get
        Set(value As Boolean)
            bDrawBG = value
        End Set
    End Property
    ''' <summary>
    ''' Breite des bitmapziels eingeben und auslesen 
    ''' </summary>
    ''' <value>Width of targetbitmap</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property Width As Integer
        Get
            Return iMWidth
        End Get
        Set(value As Integer)
            iMWidth = value
        End Set
    End Property
    ''' <summary>
    ''' Höhe des bitmapziels eingeben und auslesen 
    ''' </summary>
    ''' <value>Height of targetbitmap</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property Height As Integer
        Get
            Return iMHeight
        End Get
        Set(value As Integer)
            iMHeight = value
        End Set
    End Property
    ''' <summary>
    ''' Skaliert das bild
    ''' </summary>
    ''' <value>Scalevalue for scale (%)</value>
    ''' <returns>for internal use only</returns>
    ''' <remarks></remarks>
    Property Scale As Double
        Get
            Return iScale
        End Get
        Set(value As Double)
            ' Uses the same 0..1000 percent bounds that RedrawImg enforces; 1000 means ten times
            ' the source size.
            If value > 1000 Then value = 1000
            If value < 0 Then value = 0
            iScale = value
        End Set
    End Property
    ''' <summary>
    ''' Setzt ob man in 24 oder 32Bit arbeitet
    ''' </summary>
    ''' <value>24 bit on/off</value>
    ''' <returns>Working in 24 bit</returns>
    ''' <remarks></remarks>
    Property Is24Bit As Boolean
        Get
            Return b24bit
        End Get
        Set(value As Boolean)
            b24bit = value
        End Set
    End Property

    Property QuickDraw As Boolean
        Get
            Return bQuick
        End Get
        Set(value As Boolean)
            bQuick = value
        End Set
    End Property
#End Region

#Region "Methods"
    Public Function getBitmap() As Bitmap
        ' Returns Nothing until RedrawImg has run once.
        Return bmMyBitmap
    End Function
    ''' <summary>
    ''' Fits a source size inside the target while keeping the aspect ratio. It tries the full
    ''' target width first and falls back to the full target height if the result is too tall. With
    ''' a 256x192 target and a 300x600 source, width 256 gives height 512, which is over 192, so the
    ''' result becomes CInt(300*192/600)=96 by 192. A zero width or height drives CInt into an
    ''' overflow, which is caught and reported, leaving the ByRef values partly updated.
    ''' </summary>
    Friend Sub FitImgSize(ByRef iWidth As Integer, ByRef iHeight As Integer)
        Dim iTmpW, iTmpHeight, iTmpWidth As Integer
        iTmpWidth = iWidth
        iTmpHeight = iHeight
        Try
            'fit width
            iWidth = iMWidth
            iHeight = CInt(iTmpHeight * (iMWidth / iTmpWidth))

            'Try fit height
            iTmpW = CInt(iTmpWidth * (iMHeight / iTmpHeight))

            If iHeight > iMHeight Then
                iWidth = iTmpW
                iHeight = iMHeight
            End If
        Catch ex As Exception
            errorBox(ex.Message, "ZimG2")
        End Try
    End Sub
    ''' <summary>
    ''' Zoom only shrinks. A source that fits within the target, such as 100x50 in 256x192, keeps
    ''' its native size, while a larger source is fitted the same way as FitScreen.
    ''' </summary>
    Friend Sub ZoomImgSize(ByRef iWidth As Integer, ByRef iHeight As Integer)
        Try
            'Fit image
            If iWidth > iMWidth Or iHeight > iMHeight Then FitImgSize(iWidth, iHeight)
        Catch ex As Exception
            errorBox(ex.Message, "ZimG2")
        End Try
    End Sub
    Friend Sub positionImg(iWidth As Integer, iHeight As Integer)
        positionImg(iWidth, iHeight, amAlignment)
    End Sub
    ''' <summary>
    ''' Turns an alignment into a top-left offset inside the target and stores it in iXShift and
    ''' iYShift. Custom matches no case, so the existing shift stays. Centering uses CInt, which
    ''' rounds halves to even: width 97 in 256 gives 159/2 = 79.5, stored as 80. A drawn size larger
    ''' than the target yields negative offsets, so the image overhangs on the left or top.
    ''' </summary>
    Friend Sub positionImg(iWidth As Integer, iHeight As Integer, aAlignment As Alignment)
        Dim iTmpX As Integer = iXShift
        Dim iTmpY As Integer = iYShift
        Select Case aAlignment
            Case Alignment.TopLeft
                iTmpX = 0
                iTmpY = 0
            Case Alignment.TopCenter
                iTmpY = 0
                iTmpX = CInt((iMWidth - iWidth) / 2)
            Case Alignment.TopRight
                iTmpY = 0
                iTmpX = iMWidth - iWidth
            Case Alignment.MiddleLeft
                iTmpY = CInt((iMHeight - iHeight) / 2)
                iTmpX = 0
            Case Alignment.MiddleCenter
                iTmpY = CInt((iMHeight - iHeight) / 2)
                iTmpX = CInt((iMWidth - iWidth) / 2)
            Case Alignment.MiddleRight
                iTmpY = CInt((iMHeight - iHeight) / 2)
                iTmpX = iMWidth - iWidth
            Case Alignment.BottomLeft
                iTmpY = iMHeight - iHeight
                iTmpX = 0
            Case Alignment.BottomCenter
                iTmpY = iMHeight - iHeight
                iTmpX = CInt((iMWidth - iWidth) / 2)
            Case Alignment.BottomRight
                iTmpY = iMHeight - iHeight
                iTmpX = iMWidth - iWidth
        End Select
        iXShift = iTmpX
        iYShift = iTmpY
    End Sub
    ''' <summary>
    ''' Both settings use bicubic interpolation. Quick mode differs only by turning off antialiasing
    ''' and using high-speed compositing. The clip limits all drawing to the target rectangle.
    ''' </summary>
    Friend Sub initMyGraphic(ByRef b As Bitmap)
        gpMyGraphic = Graphics.FromImage(b)
        If bQuick Then
            gpMyGraphic.SmoothingMode = Drawing2D.SmoothingMode.None
            gpMyGraphic.CompositingQuality = Drawing2D.CompositingQuality.HighSpeed
            gpMyGraphic.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            gpMyGraphic.TextRenderingHint = Drawing.Text.TextRenderingHint.SystemDefault
        Else
            gpMyGraphic.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            gpMyGraphic.CompositingQuality = Drawing2D.CompositingQuality.Default
            gpMyGraphic.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            gpMyGraphic.TextRenderingHint = Drawing.Text.TextRenderingHint.SystemDefault
        End If
        gpMyGraphic.Clip = New Region(New Rectangle(0, 0, iMWidth, iMHeight))
    End Sub
    ''' <summary>
    ''' Loads a icon from the hard disk and sets imMyImage to that value
    ''' </summary>
    ''' <param name="sPath">path to .ico file</param>
    ''' <param name="iSize">32 for large or 16 for small</param>
    ''' <remarks></remarks>
    Public Sub loadIcoZ(ByVal sPath As String, ByVal iSize As Integer)
        imMyImage = loadIco(sPath, iSize)
    End Sub
    ''' <summary>
    ''' Returns Nothing after reporting a missing file, a name not ending in .ico (in any case) or a
    ''' load error. The Icon constructor takes the requested size as a hint, and the bitmap copy
    ''' remains after the icon is disposed. The local variable shadows the field, so this function
    ''' never changes the stored image; loadIcoZ does that.
    ''' </summary>
    Public Function loadIco(ByVal sImgPath As String, ByVal iSize As Integer) As Image
        Dim imMyImage As Image = Nothing
        If Not My.Computer.FileSystem.FileExists(sImgPath) Then
            errorBox("File does not exists:" & vbCrLf & sImgPath, My.Application.Info.AssemblyName)
        ElseIf Not Right(sImgPath, 4).ToLower = ".ico" Then
            errorBox("Not a .ico file:" & vbCrLf & sImgPath, My.Application.Info.AssemblyName)
        Else
            Try
                Dim mtMyIcon As New Icon(sImgPath, iSize, iSize)
                imMyImage = mtMyIcon.ToBitmap
                mtMyIcon.Dispose()
            Catch ex As Exception
                errorBox("Fail loading icon:" & vbCrLf & ex.Message, My.Application.Info.AssemblyName)
            End Try
        End If
        Return imMyImage
    End Function
    ''' <summary>
    ''' Loads an image from the hard disk and sets imMyImage to that value
    ''' </summary>
    ''' <param name="sPath"></param>
    ''' <remarks></remarks>
    Public Sub loadImgZ(ByVal sPath As String)
        imMyImage = loadImg(sPath)
    End Sub
    ''' <summary>
    ''' Copies the whole file byte by byte into a memory stream and closes the file before decoding,
    ''' so the image is built from memory. Returns Nothing after reporting a missing file or a read
    ''' or decode failure. Like loadIco, it does not touch the stored image.
    ''' </summary>
    Public Function loadImg(ByVal sImgPath As String) As Image
        Dim imMyImage As Image = Nothing
        If Not My.Computer.FileSystem.FileExists(sImgPath) Then
            errorBox("File does not exists:" & vbCrLf & sImgPath, My.Application.Info.AssemblyName)
        Else
            Try
                Dim msMyStream As New IO.MemoryStream
                Dim fsImgFile As New IO.FileStream(sImgPath, IO.FileMode.Open)
                Dim i As Integer
                For i = 0 To CInt(fsImgFile.Length() - 1)
                    msMyStream.WriteByte(CByte(fsImgFile.ReadByte))
                Next
                fsImgFile.Close()
                fsImgFile.Dispose()
                imMyImage = Image.FromStream(msMyStream)
                msMyStream.Dispose()
            Catch ex As Exception
                errorBox("Fail loading image:" & vbCrLf & ex.Message, My.Application.Info.AssemblyName)
            End Try
        End If
        Return imMyImage
    End Function
    ''' <summary>
    ''' The overloads fill in a missing argument from the stored alignment and the Is24Bit setting.
    ''' </summary>
    Public Function RedrawImg() As Bitmap
        Return RedrawImg(amAlignment, b24bit)
    End Function
    Public Function RedrawImg(ByVal aAlignment As Alignment) As Bitmap
        Return RedrawImg(aAlignment, b24bit)
    End Function
    Public Function RedrawImg(ByVal b24bit As Boolean) As Bitmap
        Return RedrawImg(amAlignment, b24bit)
    End Function
    Public Function RedrawImg(ByVal aAlignment As Alignment, ByVal b24Bit As Boolean) As Bitmap
        Dim iXStartPos As Integer = 0
        Dim iYStartPos As Integer = 0
        Dim iWidth As Integer
        Dim iHeight As Integer
        Dim iStartWidth, iStartHeight As Integer
        ' Format24bppRgb has no alpha channel; the other branch uses the default pixel format of
        ' Bitmap.
        If b24Bit Then
            bmMyBitmap = New Bitmap(iMWidth, iMHeight, Imaging.PixelFormat.Format24bppRgb)
        Else
            bmMyBitmap = New Bitmap(iMWidth, iMHeight)
        End If
        Try
            initMyGraphic(bmMyBitmap)

            ' Without an image, the working size equals the target, so only the background and
            ' mask are drawn.
            If Not imMyImage Is Nothing Then
                iWidth = imMyImage.Size.Width
                iHeight = imMyImage.Size.Height
            Else
                iWidth = iMWidth : iHeight = iMHeight

            End If
            iStartWidth = iWidth : iStartHeight = iHeight

            ' zum nachberechnen von Scale
            Select Case smSizeMode
                Case SizeMode.FitScreen
                    'Fit image
                    FitImgSize(iWidth, iHeight)
                Case SizeMode.Zoom
                    ZoomImgSize(iWidth, iHeight)
                Case SizeMode.Stretch
                    iWidth = iMWidth : iHeight = iMHeight
                Case SizeMode.FitHeight
                    iWidth = CInt((iWidth * iMHeight) / iHeight)
                    iHeight = iMHeight
                Case SizeMode.FitWidth
                    iHeight = CInt((iHeight * iMWidth) / iWidth)
                    iWidth = iMWidth
                Case SizeMode.Scale
                    iWidth = CInt(iWidth * (iScale) / 100)
                    iHeight = CInt(iHeight * (iScale) / 100)
            End Select

            positionImg(iWidth, iHeight, aAlignment)
            ' Outside Scale mode, the percentage is derived from the width alone: a source 300
            ' pixels wide fitted to 96 gives an iScale of 32.
            If Not smSizeMode = SizeMode.Scale Then iScale = (CDbl(iWidth) / iStartWidth) * 100

            'Fix Scale
            If iScale > 1000 Then
                iScale = 1000
                iWidth = iStartWidth * 10
                iHeight = iStartHeight * 10
            End If
            If iScale < 0 Then
                iScale = 0
                iWidth = 0
                iHeight = 0
            End If

            ' Freezes the result: the next redraw reuses this scale and shift unless ImageSizeMode
            ' or ImageAlignment is set again first.
            amAlignment = Alignment.Custom
            smSizeMode = SizeMode.Scale
            iRWidth = iWidth
            iRHeight = iHeight

            iXStartPos += iXShift
            iYStartPos += iYShift

            If bDrawBG Then
                Using sbBG As New SolidBrush(cBGColor)
                    ' Fills the target with a 5-pixel margin on every side; the clip trims the
                    ' fill to the bitmap.
                    gpMyGraphic.FillRectangle(sbBG, -5, -5, iMWidth + (2 * 5), iMHeight + (2 * 5))
                End Using
            End If
            If Not imMyImage Is Nothing Then gpMyGraphic.DrawImage(imMyImage, iXStartPos, iYStartPos, iWidth, iHeight)

            ' Mascara
            If IsDrawMask Then
                If MaskTrans > 255 Then MaskTrans = 255
                If MaskTrans < 0 Then MaskTrans = 0
                Using sbMask As New SolidBrush(Color.FromArgb(MaskTrans, MaskColor.R, MaskColor.G, MaskColor.B))
                    ' The mask rectangle starts one pixel to the left of and above the image, and
                    ' ends at the image's right and bottom edges.
                    gpMyGraphic.FillRectangle(sbMask, iXStartPos - 1, iYStartPos - 1, iWidth + 1, iHeight + 1)
                End Using
            End If

            ' The Graphics is released here. The bitmap stays in bmMyBitmap and is returned even
            ' when an error cuts the drawing short.
            gpMyGraphic.Dispose()
        Catch ex As Exception
            errorBox(ex.Message, "ZimG2")
        End Try
        Return bmMyBitmap
    End Function
#End Region

#Region "Helper"
    ''' <summary>
    ''' Shows a modal error dialog. The methods here that catch exceptions report them this way and
    ''' carry on rather than throwing.
    ''' </summary>
    Friend Sub errorBox(ByVal sMsg As String, Optional sTitle As String = "ZimG2")
        MessageBox.Show(sMsg, sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
#End Region

    ''' <summary>
    ''' Anchor in the target used by positionImg. Custom is the state RedrawImg leaves behind, and
    ''' it keeps the current iXShift and iYShift.
    ''' </summary>
    Public Enum Alignment
        TopLeft = 0
        TopCenter = 1
        TopRight = 2
        MiddleLeft = 3
        MiddleCenter = 4
        MiddleRight = 5
        BottomLeft = 6
        BottomCenter = 7
        BottomRight = 8
        Custom = 9
    End Enum

    ''' <summary>
    ''' Selects how RedrawImg sizes the image. Scale uses the stored percentage and is the mode left
    ''' set after each redraw.
    ''' </summary>
    Public Enum SizeMode
        NoChange = 0
        FitScreen = 1
        FitHeight = 2
        FitWidth = 3
        Stretch = 4
        Scale = 5
        Zoom = 6
    End Enum
End Class
