' Loads, saves and previews the five screen images (Logo, Icon, File, Info, GBA) and the theme's
' text and colour settings. Each screen is held in one of the ds* objects: loadImgToPB and
' importBMP fill them from disk, and exportDS and exportBMP write them to fixed file names in a
' chosen folder, asking before each overwrite. exportINI and importINI write and read theme.ini,
' turning label colours to six-digit hex and passing each key/value pair to loadR4Setting.
' clearAll rebuilds every ds* object and resets the form, so the other methods all work on
' whatever instances it last created.
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports System.Drawing.Color

Partial Public Class frmMainGallanex
    Inherits System.Windows.Forms.Form

#Region "Load Image to Preview Screen"
    ' Load image to PictureBox
    Private Sub loadImgToPB(ByVal sPB As String, ByVal sPath As String)

        ' Loads one file into the screen object chosen by sPB and records its path in the matching
        ' text box. The three locals are bound together by the Select below, so each key always
        ' pairs one picture box, screen object and path box.
        Dim dscreen As ZDS2
        Dim picturebox As PictureBox
        Dim imagepath As TextBox

        ' The key is compared in upper case, so "gba" and "GBA" both match; any other key returns
        ' before anything is changed.
        Select Case sPB.ToUpper
            Case "LOGO"
                picturebox = pbLogo
                dscreen = dsLogo
                imagepath = txtImgPath_Logo
            Case "ICON"
                picturebox = pbIcon
                dscreen = dsIcon
                imagepath = txtImgPath_Icon
            Case "FILE"
                picturebox = pbFile
                dscreen = dsFile
                imagepath = txtImgPath_File
            Case "INFO"
                picturebox = pbInfo
                dscreen = dsInfo
                imagepath = txtImgPath_Info
            Case "GBA"
                picturebox = pbGBA
                dscreen = dsGBA
                imagepath = txtImgPath_GBA
            Case Else
                Exit Sub
        End Select

        Try
            ' The path box is emptied before loading and only filled after loading succeeds, so
            ' after a failed load it stays blank.
            imagepath.Text = ""
            'check for icon
            If Microsoft.VisualBasic.Right(sPath, 4).ToLower = ".ico" Then
                ' The extension is taken from the last four characters in lower case, so
                ' "C:\a\Pic.ICO" goes to loadIcoZ while "pic.icon" goes to loadImgZ.
                dscreen.loadIcoZ(sPath, 256)
            Else
                dscreen.loadImgZ(sPath)
            End If
            ' Alignment and size mode are set only after a successful load, so every newly loaded
            ' image starts centred and fitted regardless of earlier settings.
            dscreen.ImageAlignment = ZimG2.Alignment.MiddleCenter
            dscreen.ImageSizeMode = ZimG2.SizeMode.FitScreen
            ' Ticking cbExptGBA here is what makes exportDS and exportBMP include gbaframe.bmp; a
            ' failed GBA load unticks it in the Catch.
            If sPB.ToUpper = "GBA" Then cbExptGBA.Checked = True
            imagepath.Text = sPath
        Catch ex As Exception
            ' error occur
            dscreen.Image = Nothing
            ' Any load error is swallowed: the screen's image is dropped and no message is shown
            ' to the user.
            If sPB.ToUpper = "GBA" Then cbExptGBA.Checked = False
        End Try

    End Sub
#End Region

#Region "Save DS screen"
    ''' <summary>
    ''' Saves each screen's bmDSScreen bitmap as a BMP under a fixed name inside sPath. The names
    ''' are logo.bmp, icons.bmp, bckgrd_1.bmp and bckgrd_2.bmp, plus gbaframe.bmp only when
    ''' cbExptGBA is ticked.
    ''' </summary>
    Public Sub exportDS(ByVal sPath As String)

        Dim sFilename, sMsg As String

        ' Any language setting other than "zh-HK" gets the English prompt; the same text is reused
        ' for every file's overwrite question.
        If My.Settings.SettingLanguage = "zh-HK" Then
            sMsg = "以下檔案已存在，是否要覆寫？"
        Else
            sMsg = "This file is already exists, overwrite?"
        End If

        Try
            ' export "logo.bmp"
            sFilename = My.Computer.FileSystem.CombinePath(sPath, "logo.bmp")
            ' Each file is asked about separately: answering No skips only that file and the next
            ' one is still written.
            If My.Computer.FileSystem.FileExists(sFilename) Then
                'oh no! file found!
                If MessageBox.Show(sMsg & Chr(13) & Chr(10) & sFilename, "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                    dsLogo.bmDSScreen.Save(sFilename, Imaging.ImageFormat.Bmp)
                End If
            Else
                'save!
                dsLogo.bmDSScreen.Save(sFilename, Imaging.ImageFormat.Bmp)
            End If

            ' export "icons.bmp" (with Castle)
            sFilename = My.Computer.FileSystem.CombinePath(sPath, "icons.bmp")
            If My.Computer.FileSystem.FileExists(sFilename) Then
                'oh no! file found!
                If MessageBox.Show(sMsg & Chr(13) & Chr(10) & sFilename, "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                    dsIcon.bmDSScreen.Save(sFilename, Imaging.ImageFormat.Bmp)
                End If
            Else
                'save!
                dsIcon.bmDSScreen.Save(sFilename, Imaging.ImageFormat.Bmp)
            End If

            ' export "bckgrd_1.bmp" (with Castle)
            sFilename = My.Computer.FileSystem.CombinePath(sPath, "bckgrd_1.bmp")
            If My.Computer.FileSystem.FileExists(sFilename) Then
                'oh no! file found!
                If MessageBox.Show(sMsg & Chr(13) & Chr(10) & sFilename, "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                    dsFile.bmDSScreen.Save(sFilename, Imaging.ImageFormat.Bmp)
                End If
            Else
                'save!
                dsFile.bmDSScreen.Save(sFilename, Imaging.ImageFormat.Bmp)
            End If

            ' export "bckgrd_2.bmp" (with Castle)
            sFilename = My.Computer.FileSystem.CombinePath(sPath, "bckgrd_2.bmp")
            If My.Computer.FileSystem.FileExists(sFilename) Then
                'oh no! file found!
                If MessageBox.Show(sMsg & Chr(13) & Chr(10) & sFilename, "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                    dsInfo.bmDSScreen.Save(sFilename, Imaging.ImageFormat.Bmp)
                End If
            Else
                'save!
                dsInfo.bmDSScreen.Save(sFilename, Imaging.ImageFormat.Bmp)
            End If

            ' export "gbaframe.bmp"
            If cbExptGBA.Checked Then
                ' The GBA frame is written only when cbExptGBA is ticked, which loadImgToPB sets
                ' after a successful GBA load.
                sFilename = My.Computer.FileSystem.CombinePath(sPath, "gbaframe.bmp")
                If My.Computer.FileSystem.FileExists(sFilename) Then
                    'oh no! file found!
                    If MessageBox.Show(sMsg & Chr(13) & Chr(10) & sFilename, "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        dsGBA.bmDSScreen.Save(sFilename, Imaging.ImageFormat.Bmp)
                    End If
                Else
                    'save!
                    dsGBA.bmDSScreen.Save(sFilename, Imaging.ImageFormat.Bmp)
                End If
            End If

        Catch er As Exception
            ' A single Try covers all files, so an exception while saving one stops the rest from
            ' being written; files saved before it stay on disk.
            errorBox(er.Message, "Error")
        End Try

    End Sub
#End Region

#Region "Save BMP"
    ' Export with BMP settings
    Public Sub exportBMP(ByVal sPath As String)

        ' Same file names and overwrite prompts as exportDS, but it writes bmDSBMP and lets
        ' cbExportBit choose the pixel format.
        Dim sFilename, sMsg As String
        Dim iBits As PixelFormat

        If My.Settings.SettingLanguage = "zh-HK" Then
            sMsg = "以下檔案已存在，是否要覆寫？"
        Else
            sMsg = "This file is already exists, overwrite?"
        End If

        ' Index 1 gives 16-bit 555 and index 2 gives 16-bit 565; index 0, and -1 when nothing is
        ' selected, fall to 24-bit.
        Select Case cbExportBit.SelectedIndex
            Case 1
                iBits = PixelFormat.Format16bppRgb555
            Case 2
                iBits = PixelFormat.Format16bppRgb565
            Case Else
                iBits = PixelFormat.Format24bppRgb
        End Select

        Try
            ' export "logo.bmp"
            sFilename = My.Computer.FileSystem.CombinePath(sPath, "logo.bmp")
            If My.Computer.FileSystem.FileExists(sFilename) Then
                'oh no! file found!
                If MessageBox.Show(sMsg & Chr(13) & Chr(10) & sFilename, "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                    ' At 24-bit the stored bmDSBMP is saved as it is; any other format asks
                    ' getDSBMP for a bitmap in iBits first. The same choice repeats for every file
                    ' below.
                    If iBits <> PixelFormat.Format24bppRgb Then
                        dsLogo.getDSBMP(True, iBits).Save(sFilename, Imaging.ImageFormat.Bmp)
                    Else
                        dsLogo.bmDSBMP.Save(sFilename, Imaging.ImageFormat.Bmp)
                    End If
                End If
            Else
                'save!
                If iBits <> PixelFormat.Format24bppRgb Then
                    dsLogo.getDSBMP(True, iBits).Save(sFilename, Imaging.ImageFormat.Bmp)
                Else
                    dsLogo.bmDSBMP.Save(sFilename, Imaging.ImageFormat.Bmp)
                End If
            End If

            ' export "icons.bmp" (with Castle)
            sFilename = My.Computer.FileSystem.CombinePath(sPath, "icons.bmp")
            If My.Computer.FileSystem.FileExists(sFilename) Then
                'oh no! file found!
                If MessageBox.Show(sMsg & Chr(13) & Chr(10) & sFilename, "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                    If iBits <> PixelFormat.Format24bppRgb Then
                        dsIcon.getDSBMP(True, iBits).Save(sFilename, Imaging.ImageFormat.Bmp)
                    Else
                        dsIcon.bmDSBMP.Save(sFilename, Imaging.ImageFormat.Bmp)
                    End If
                End If
            Else
                'save!
                If iBits <> PixelFormat.Format24bppRgb Then
                    dsIcon.getDSBMP(True, iBits).Save(sFilename, Imaging.ImageFormat.Bmp)
                Else
                    dsIcon.bmDSBMP.Save(sFilename, Imaging.ImageFormat.Bmp)
                End If
            End If

            ' export "bckgrd_1.bmp" (with Castle)
            sFilename = My.Computer.FileSystem.CombinePath(sPath, "bckgrd_1.bmp")
            If My.Computer.FileSystem.FileExists(sFilename) Then
                'oh no! file found!
                If MessageBox.Show(sMsg & Chr(13) & Chr(10) & sFilename, "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                    If iBits <> PixelFormat.Format24bppRgb Then
                        dsFile.getDSBMP(True, iBits).Save(sFilename, Imaging.ImageFormat.Bmp)
                    Else
                        dsFile.bmDSBMP.Save(sFilename, Imaging.ImageFormat.Bmp)
                    End If
                End If
            Else
                'save!
                If iBits <> PixelFormat.Format24bppRgb Then
                    dsFile.getDSBMP(True, iBits).Save(sFilename, Imaging.ImageFormat.Bmp)
                Else
                    dsFile.bmDSBMP.Save(sFilename, Imaging.ImageFormat.Bmp)
                End If
            End If

            ' export "bckgrd_2.bmp" (with Castle)
            sFilename = My.Computer.FileSystem.CombinePath(sPath, "bckgrd_2.bmp")
            If My.Computer.FileSystem.FileExists(sFilename) Then
                'oh no! file found!
                If MessageBox.Show(sMsg & Chr(13) & Chr(10) & sFilename, "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                    If iBits <> PixelFormat.Format24bppRgb Then
                        dsInfo.getDSBMP(True, iBits).Save(sFilename, Imaging.ImageFormat.Bmp)
                    Else
                        dsInfo.bmDSBMP.Save(sFilename, Imaging.ImageFormat.Bmp)
                    End If
                End If
            Else
                'save!
                If iBits <> PixelFormat.Format24bppRgb Then
                    dsInfo.getDSBMP(True, iBits).Save(sFilename, Imaging.ImageFormat.Bmp)
                Else
                    dsInfo.bmDSBMP.Save(sFilename, Imaging.ImageFormat.Bmp)
                End If
            End If

            ' export "gbaframe.bmp"
            If cbExptGBA.Checked Then
                ' As in exportDS, the GBA frame is skipped unless cbExptGBA is ticked.
                sFilename = My.Computer.FileSystem.CombinePath(sPath, "gbaframe.bmp")
                If My.Computer.FileSystem.FileExists(sFilename) Then
                    'oh no! file found!
                    If MessageBox.Show(sMsg & Chr(13) & Chr(10) & sFilename, "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        If iBits <> PixelFormat.Format24bppRgb Then
                            dsGBA.getDSBMP(True, iBits).Save(sFilename, Imaging.ImageFormat.Bmp)
                        Else
                            dsGBA.bmDSBMP.Save(sFilename, Imaging.ImageFormat.Bmp)
                        End If
                    End If
                Else
                    'save!
                    If iBits <> PixelFormat.Format24bppRgb Then
                        dsGBA.getDSBMP(True, iBits).Save(sFilename, Imaging.ImageFormat.Bmp)
                    Else
                        dsGBA.bmDSBMP.Save(sFilename, Imaging.ImageFormat.Bmp)
                    End If
                End If
            End If

        Catch er As Exception
            ' One Try again spans all five files, so the first failure ends the export at that
            ' file.
            errorBox(er.Message, "Error")
        End Try

    End Sub

    ' import bmp from drive
    Private Sub importBMP(ByVal sPath As String)

        ' A missing screen file, or one loadImgZ cannot read, is reported and the others still
        ' load. gbaframe.bmp is optional and its absence is silent.
        Try
            ' check the file
            ' load 'logo.bmp'
            If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.CombinePath(sPath, "logo.bmp")) Then
                ' loadImgZ reads the file into memory, so the bitmaps are not kept locked and can be
                ' exported over.
                dsLogo.loadImgZ(My.Computer.FileSystem.CombinePath(sPath, "logo.bmp"))
            Else
                ' A missing file is reported in the chosen language and the screen object is left
                ' holding what it had before.
                If My.Settings.SettingLanguage = "zh-HK" Then
                    errorBox("找不到 'logo.bmp'。", "Error")
                Else
                    errorBox("Cannot find 'logo.bmp' for Logo screen.", "Error")
                End If
            End If

            ' 'icons.bmp'
            If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.CombinePath(sPath, "icons.bmp")) Then
                dsIcon.loadImgZ(My.Computer.FileSystem.CombinePath(sPath, "icons.bmp"))
            Else
                If My.Settings.SettingLanguage = "zh-HK" Then
                    errorBox("找不到 'icons.bmp'。", "Error")
                Else
                    errorBox("Cannot find 'icons.bmp' for Icon screen.", "Error")
                End If
            End If

            ' 'bckgrd_1.bmp'
            If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.CombinePath(sPath, "bckgrd_1.bmp")) Then
                dsFile.loadImgZ(My.Computer.FileSystem.CombinePath(sPath, "bckgrd_1.bmp"))
            Else
                If My.Settings.SettingLanguage = "zh-HK" Then
                    errorBox("找不到 'bckgrd_1.bmp'。", "Error")
                Else
                    errorBox("Cannot find 'bckgrd_1.bmp' for File screen.", "Error")
                End If
            End If

            ' 'bckgrd_2.bmp'
            If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.CombinePath(sPath, "bckgrd_2.bmp")) Then
                dsInfo.loadImgZ(My.Computer.FileSystem.CombinePath(sPath, "bckgrd_2.bmp"))
            Else
                If My.Settings.SettingLanguage = "zh-HK" Then
                    errorBox("找不到 'bckgrd_2.bmp'。", "Error")
                Else
                    errorBox("Cannot find 'bckgrd_2.bmp' for Info screen.", "Error")
                End If
            End If

            ' The GBA frame has no message when absent, and cbExptGBA is not changed here, unlike
            ' in loadImgToPB.
            If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.CombinePath(sPath, "gbaframe.bmp")) Then
                dsGBA.loadImgZ(My.Computer.FileSystem.CombinePath(sPath, "gbaframe.bmp"))
            End If

        Catch er As Exception
            ' An exception from any loadImgZ lands here, so files later in the sequence are not
            ' loaded in that call.
            errorBox(er.Message, "Error")
        Finally
            ' Finally runs on success or failure, so all five previews are repainted from whatever
            ' the screen objects now hold.
            redrawPB("logo")
            redrawPB("icon")
            redrawPB("file")
            redrawPB("info")
            redrawPB("gba")
        End Try

    End Sub

#End Region

#Region "Settings"
    ' Export INI
    Public Sub exportINI(ByVal sPath As String)

        ' Writes theme.ini to sPath with an [About] section for title, author and date and a
        ' [Color] section for the thirteen colour labels.
        Dim sFilename As String = My.Computer.FileSystem.CombinePath(sPath, "theme.ini")
        Dim objIni As System.IO.StreamWriter

        Try
            ' Passing False to OpenTextFileWriter replaces an existing theme.ini without asking,
            ' unlike the BMP exports.
            objIni = My.Computer.FileSystem.OpenTextFileWriter(sFilename, False)
            objIni.WriteLine(";=====================================================")
            objIni.WriteLine(";=  R4 Theme Creator Gallanex")
            objIni.WriteLine(";=  by raldevan")
            objIni.WriteLine(";=  http://raldevan.example/r4tc/")
            objIni.WriteLine(";=====================================================")
            objIni.WriteLine(";= Theme Info")
            objIni.WriteLine("[About]")
            ' Title and author are written as typed. importINI splits at the first '=', so an '='
            ' in either is read back whole.
            objIni.WriteLine("Title=" & txtTitle.Text)
            objIni.WriteLine("Author=" & txtAuthor.Text)
            ' The date is written in the current culture's short date format, so its form depends
            ' on the machine.
            objIni.WriteLine("Date=" & Now.ToShortDateString())
            objIni.WriteLine(";= Color Info")
            objIni.WriteLine("[Color]")
            ' Each value is six lower-case hex digits from ColorToHEX, with no alpha and no '#',
            ' for example "ff0000" for red.
            objIni.WriteLine("Color00=" & ColorToHEX(lbl00.BackColor))
            objIni.WriteLine("Color01=" & ColorToHEX(lbl01.BackColor))
            objIni.WriteLine("Color02=" & ColorToHEX(lbl02.BackColor))
            objIni.WriteLine("Color03=" & ColorToHEX(lbl03.BackColor))
            objIni.WriteLine("Color04=" & ColorToHEX(lbl04.BackColor))
            objIni.WriteLine("Color05=" & ColorToHEX(lbl05.BackColor))
            objIni.WriteLine("Color06=" & ColorToHEX(lbl06.BackColor))
            objIni.WriteLine("Color07=" & ColorToHEX(lbl07.BackColor))
            objIni.WriteLine("Color08=" & ColorToHEX(lbl08.BackColor))
            objIni.WriteLine("Color09=" & ColorToHEX(lbl09.BackColor))
            objIni.WriteLine("Color10=" & ColorToHEX(lbl10.BackColor))
            objIni.WriteLine("Color11=" & ColorToHEX(lbl11.BackColor))
            objIni.WriteLine("Color12=" & ColorToHEX(lbl12.BackColor))
            ' Close flushes the buffered lines; the file is complete only after this call returns.
            objIni.Close()
        Catch er As Exception
            errorBox(er.Message, "Error")
        End Try

    End Sub

    ' Import From INI
    Private Sub importINI(ByVal sPath As String)

        ' Reads theme.ini from sPath and hands each key/value line to loadR4Setting, which decides
        ' what each key means.
        Dim sStr, sFilename As String
        Dim sTemp() As String
        Dim oIni As System.IO.StreamReader

        sFilename = My.Computer.FileSystem.CombinePath(sPath, "theme.ini")

        ' A missing file is reported and nothing is changed; the current colours and text stay as
        ' they are.
        If My.Computer.FileSystem.FileExists(sFilename) = False Then

            If My.Settings.SettingLanguage = "zh-HK" Then
                errorBox("找不到 'theme.ini', 未能讀取顏色設定。", "Error")
            Else
                errorBox("Cannot find 'theme.ini', color settings cannot be imported.", "Error")
            End If

        Else

            Try
                ' The reader is opened only inside Try, so an unreadable file is reported through
                ' errorBox rather than thrown to the caller.
                oIni = My.Computer.FileSystem.OpenTextFileReader(sFilename)
                ReDim sTemp(1)

                Do While oIni.EndOfStream = False
                    sStr = oIni.ReadLine
                    ' Comment lines (';') and section headers ('[') are skipped, so section names
                    ' are not used: keys from [About] and [Color] reach loadR4Setting in the same
                    ' way, including Date.
                    If (sStr.StartsWith(";") Or sStr.StartsWith("[")) = False Then
                        ' The text before the first '=' is the key and all after it the value, so
                        ' a value may itself contain '='. Blank lines and lines without '=' give
                        ' one part and fail the length check. Key and value are passed untrimmed.
                        sTemp = sStr.Split(New Char() {"="c}, 2)
                        ' load it
                        If sTemp.Length > 1 Then loadR4Setting(sTemp(0), sTemp(1))
                    End If
                Loop
                ' Close releases the file handle after the last line has been read.
                oIni.Close()
            Catch ex As Exception
                errorBox(ex.Message, "Error")
            End Try

        End If
    End Sub
#Region "Convert color to HEX"
    ''' <summary>
    ''' ToArgb puts alpha in the top byte, so an opaque colour prints as eight hex digits and
    ''' Substring(2) drops the alpha pair. For example Color.Red gives FFFF0000, which becomes
    ''' "ffff0000" and then "ff0000".
    ''' </summary>
    Private Function ColorToHEX(ByVal cColor As Color) As String
        Return cColor.ToArgb.ToString("x").Substring(2)
    End Function
#End Region
#Region "Convert HEX to color"
    ''' <summary>
    ''' Turns six hex digits into an opaque colour, pairing them as RR, GG, BB. For example "1e90ff"
    ''' gives R=30, G=144, B=255.
    ''' </summary>
    Private Function HexToColor(ByVal sHex As String) As Color
        Dim R, G, B As Integer
        ' Any length other than exactly six, such as "#1e90ff" or "fff", gives white without
        ' trying to parse.
        If sHex.Length = 6 Then
            Try
                R = HexToInt(sHex.Substring(0, 2))
                G = HexToInt(sHex.Substring(2, 2))
                B = HexToInt(sHex.Substring(4, 2))
            Catch ex As Exception
                ' If any pair fails to parse, all three channels fall back to 255, so the result
                ' is white rather than a partial colour.
                R = HexToInt("ff")
                G = HexToInt("ff")
                B = HexToInt("ff")
            Finally
                HexToColor = Color.FromArgb(255, R, G, B)
            End Try
        Else
            HexToColor = Color.White
        End If
    End Function

    ''' <summary>
    ''' Integer.Parse with HexNumber accepts only hex digits, with no "0x" or '#' prefix; for
    ''' example "9f" gives 159. Bad input throws, and HexToColor catches that.
    ''' </summary>
    Private Function HexToInt(ByVal hexString As String) As Integer
        Return Integer.Parse(hexString, Globalization.NumberStyles.HexNumber)
    End Function
#End Region
#End Region

#Region "Preview"
    ''' <summary>
    ''' Builds one PNG named Preview.png in sPath that shows the Logo, Icon, File and Info screens,
    ''' laid out according to rbPrevStyle2. The GBA frame is not included.
    ''' </summary>
    Public Sub exportPreview(ByVal sPath As String)

        Dim sFilename, sMsg As String

        If My.Settings.SettingLanguage = "zh-HK" Then
            sMsg = "以下檔案已存在，是否要覆寫？"
        Else
            sMsg = "This file is already exists, overwrite?"
        End If

        ' export "preview.png"
        sFilename = My.Computer.FileSystem.CombinePath(sPath, "Preview.png")
        ' Answering No here returns before anything is drawn, so the existing Preview.png is left
        ' untouched.
        If My.Computer.FileSystem.FileExists(sFilename) Then
            'oh no! file found!
            If MessageBox.Show(sMsg & Chr(13) & Chr(10) & sFilename, "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If

        Try
            Dim pBitmap As Bitmap
            Dim pGraphics As Graphics
            ' Style 1 is used whenever rbPrevStyle2 is not checked. Style 2 places the screens
            ' inside two copies of the frame resource.
            If rbPrevStyle2.Checked = False Then
                ' style1
                pBitmap = New Bitmap(515, 387)
                ' Style 1 places the screens in a 2×2 grid: Logo and Icon in the left column at
                ' x=1, File and Info at x=258. The rows start at y=1 and y=194, so the gaps show
                ' the dark grey fill.
                pGraphics = Graphics.FromImage(pBitmap)
                ' Render with TextRenderingHint
                pGraphics.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
                pGraphics.CompositingQuality = CompositingQuality.HighQuality
                pGraphics.SmoothingMode = SmoothingMode.AntiAlias
                ' draw background
                pGraphics.FillRectangle(New SolidBrush(Color.FromArgb(255, 45, 45, 45)), 0, 0, 515, 405)
                ' draw logo
                pGraphics.DrawImage(dsLogo.getDSScreen, 1, 1)
                ' draw icons
                pGraphics.DrawImage(dsIcon.getDSScreen, 1, 194)
                ' draw background file
                pGraphics.DrawImage(dsFile.getDSScreen, 258, 1)
                ' draw background info
                pGraphics.DrawImage(dsInfo.getDSScreen, 258, 194)
                ' save it
                pBitmap.Save(sFilename, Imaging.ImageFormat.Png)
            Else
                ' style2
                pBitmap = New Bitmap(588, 508)
                ' Style 2 is 588 wide because it holds two 294-wide frames side by side. Each
                ' screen sits 20 across and 18 or 295 down inside its frame, so the right column
                ' starts at 294+20=314.
                pGraphics = Graphics.FromImage(pBitmap)
                ' Render with TextRenderingHint
                pGraphics.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
                pGraphics.CompositingQuality = CompositingQuality.HighQuality
                pGraphics.SmoothingMode = SmoothingMode.AntiAlias
                ' draw background
                pGraphics.FillRectangle(New SolidBrush(Color.FromArgb(255, 45, 45, 45)), 0, 0, 513, 405)
                ' draw frame
                pGraphics.DrawImage(My.Resources.new_skin_preview2, 0, 0, 294, 508)
                ' The second copy of the frame starts at x=294, exactly where the first ends.
                pGraphics.DrawImage(My.Resources.new_skin_preview2, 294, 0, 294, 508)
                ' draw logo
                pGraphics.DrawImage(dsLogo.getDSScreen, 20, 18)
                ' draw icons
                pGraphics.DrawImage(dsIcon.getDSScreen, 20, 295)
                ' draw background file
                pGraphics.DrawImage(dsFile.getDSScreen, 314, 18)
                ' draw background info
                pGraphics.DrawImage(dsInfo.getDSScreen, 314, 295)
                ' save it
                pBitmap.Save(sFilename, Imaging.ImageFormat.Png)
            End If

            ' The Graphics and Bitmap are released only after a successful save; if drawing or
            ' saving throws, the Catch reports the error instead.
            pGraphics.Dispose()
            pBitmap.Dispose()
        Catch er As Exception
            errorBox(er.Message, "Error")
        End Try

    End Sub
#End Region

#Region "Miscellaneous"
    ''' <summary>
    ''' Puts the form back to a blank theme: it empties and recreates every screen object, resets
    ''' the path boxes, default text, colours and options, then repaints the previews.
    ''' </summary>
    Private Sub clearAll()

        ' Only dsLogo is tested. When it is Nothing, all the old images are skipped and the screen
        ' objects are simply created below.
        If dsLogo IsNot Nothing Then
            ' clear all screen
            dsLogo.Image = Nothing
            dsIcon.Image = Nothing
            dsFile.Image = Nothing
            dsInfo.Image = Nothing
            dsGBA.Image = Nothing
            dsIcon.iconGame.Image = Nothing
            dsIcon.iconMedia.Image = Nothing
            dsIcon.iconSlot2.Image = Nothing
        End If

        ' clear txtPath
        txtImgPath_Logo.Text = ""
        txtImgPath_Icon.Text = ""
        txtImgPath_File.Text = ""
        txtImgPath_Info.Text = ""
        txtImgPath_GBA.Text = ""
        txtImgPath_Ico01.Text = ""
        txtImgPath_Ico02.Text = ""
        txtImgPath_Ico03.Text = ""
        ' The export folder box is cleared too, so a reset theme has no destination chosen.
        txtExportPath.Text = ""

        ' clear image object
        dsLogo = New clsLogo
        ' Fresh screen objects replace the ones emptied above; every later step, including the
        ' DrawBackground settings and redrawPB, works on these new instances.
        dsIcon = New clsIcon
        dsFile = New clsBK1
        dsInfo = New clsBK2
        dsGBA = New clsGBA

        ' Default author, title
        txtAuthor.Text = "Your name"
        txtTitle.Text = "Theme title"

        ' reset color panels
        lbl00.BackColor = Black
        ' These thirteen label colours are the defaults that exportINI writes out as Color00 to
        ' Color12.
        lbl01.BackColor = Brown
        lbl02.BackColor = White
        lbl03.BackColor = White
        lbl04.BackColor = White
        lbl05.BackColor = White

        lbl06.BackColor = Black
        lbl07.BackColor = Brown
        lbl08.BackColor = Red
        lbl09.BackColor = Blue
        lbl10.BackColor = Aqua
        lbl11.BackColor = Black
        lbl12.BackColor = Black

        ' reset background panels
        lblBG_Logo.BackColor = White
        ' The background panels are reset separately from the colour labels; exportINI does not
        ' write them.
        lblBG_Icon.BackColor = White
        lblBG_File.BackColor = White
        lblBG_Info.BackColor = White
        lblBG_GBA.BackColor = White

        ' clear image in PictureBox - Required by GC
        pbLogo.Image = Nothing
        ' Clearing the picture boxes drops their references to the old bitmaps, so the GC.Collect
        ' at the end can reclaim them.
        pbIcon.Image = Nothing
        pbFile.Image = Nothing
        pbInfo.Image = Nothing
        pbGBA.Image = Nothing

        ' True shows the Logo and Icon boxes and hides File, Info and GBA.
        toggleDSScreen(True)

        cbCrop_Ico01.Checked = True
        cbCrop_Ico02.Checked = True
        cbCrop_Ico03.Checked = True
        cbTrans_Ico01.Checked = True
        cbTrans_Ico02.Checked = True
        cbTrans_Ico03.Checked = True
        ' These flags are set on the icons of the new dsIcon created above; setting them before
        ' the replacement would have no lasting effect.
        dsIcon.iconGame.DrawBackground = False
        dsIcon.iconMedia.DrawBackground = False
        dsIcon.iconSlot2.DrawBackground = False

        ' Resize to fit screen
        cbSizeMLogo.SelectedIndex = 1
        ' Every size-mode box goes back to index 1, including the three icon boxes and the GBA
        ' one.
        cbSizeMIcon.SelectedIndex = 1
        cbSizeMFile.SelectedIndex = 1
        cbSizeMInfo.SelectedIndex = 1
        cbSizeMIco01.SelectedIndex = 1
        cbSizeMIco02.SelectedIndex = 1
        cbSizeMIco03.SelectedIndex = 1
        cbSizeMGBA.SelectedIndex = 1

        ' select tab 0 (Image page)
        TabControl1.SelectTab(0)

        ' reload link value
        txtLinkValue.Text = CStr(My.Settings.LinkValue)

        'display
        redrawPB("logo")
        ' Repainting comes after all resets, so the previews show the new, empty screen objects.
        redrawPB("icon")
        redrawPB("file")
        redrawPB("info")
        redrawPB("gba")

        ' A forced collection right after dropping the old screens and images frees their bitmaps
        ' now rather than later.
        GC.Collect()

    End Sub
#End Region

#Region "Miscellaneous 2"
    ''' <summary>
    ''' Shows one pair of screens at a time: True shows Logo and Icon, False shows File and Info.
    ''' </summary>
    Private Sub toggleDSScreen(ByVal bSideA As Boolean)

        If bSideA Then
            pbFile.Visible = False
            pbInfo.Visible = False
            pbLogo.Visible = True
            pbIcon.Visible = True
        Else
            pbLogo.Visible = False
            pbIcon.Visible = False
            pbFile.Visible = True
            pbInfo.Visible = True
        End If
        ' The GBA box is hidden on either side; only toggleGBAScreen(True) shows it.
        pbGBA.Visible = False

    End Sub

    ''' <summary>
    ''' True hides all four screen boxes and shows only the GBA box.
    ''' </summary>
    Private Sub toggleGBAScreen(ByVal bOn As Boolean)

        If bOn Then
            pbLogo.Visible = False
            pbIcon.Visible = False
            pbFile.Visible = False
            pbInfo.Visible = False
            pbGBA.Visible = True
        Else
            ' Turning the GBA view off always returns to the Logo/Icon pair, whichever pair was
            ' showing before.
            toggleDSScreen(True)
            pbGBA.Visible = False
        End If

    End Sub
#End Region

#Region "Message Box"
    ''' <summary>
    ''' Shows a modal box with an OK button and an error icon; the title defaults to "Error", which
    ''' is also what every caller in this class passes.
    ''' </summary>
    Private Sub errorBox(ByVal sMsg As String, Optional ByVal sTitle As String = "Error")
        MessageBox.Show(sMsg, sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
#End Region

End Class
