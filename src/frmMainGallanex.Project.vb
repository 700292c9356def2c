' Saves and loads theme projects as plain-text lines of the form section.key=value, and copies
' display settings from one ZimG2 preview to another. saveProj goes through sections 1 to 8 of a
' header table, reads each section's path box, checkbox and ZimG2 preview, and then writes the
' system title, author and thirteen colors. loadProj reads the file back one line at a time and
' picks the same controls for each section name. It converts each value and stores it in the
' preview or control, passing system keys to loadR4Setting and icon images to loadImgToIco. After
' reading, it redraws the five panel previews.
Partial Public Class frmMainGallanex
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' ShowDialog opens the about window modally, so the click returns only after that window
        ' closes.
        frmAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' Receives the key and trimmed value of a system line from loadProj. Each color goes to its
    ''' swatch label and then to one preview: 00 to the logo, 01 to 04 to the icon, 05 to 10 to the
    ''' file panel and 11 to 12 to the info panel. Key matching is exact and case-sensitive, and any
    ''' key not listed is ignored.
    ''' </summary>
    Private Sub loadR4Setting(ByVal setting As String, ByVal value As String)
        Select Case setting
            Case "Author"
                txtAuthor.Text = value
            Case "Title"
                txtTitle.Text = value
            Case "Color00"
                ' The preview takes its color from the label after conversion, so the swatch and
                ' the preview always hold the same value.
                lbl00.BackColor = HexToColor(value)
                dsLogo.Label00Color = lbl00.BackColor
            Case "Color01"
                lbl01.BackColor = HexToColor(value)
                ' Color01 sets the icon border color, while the other icon colors go to numbered
                ' label properties.
                dsIcon.IconBorderColor = lbl01.BackColor
            Case "Color02"
                lbl02.BackColor = HexToColor(value)
                dsIcon.Label02Color = lbl02.BackColor
            Case "Color03"
                lbl03.BackColor = HexToColor(value)
                dsIcon.Label03Color = lbl03.BackColor
            Case "Color04"
                lbl04.BackColor = HexToColor(value)
                dsIcon.Label04Color = lbl04.BackColor
            Case "Color05"
                lbl05.BackColor = HexToColor(value)
                dsFile.Label05Color = lbl05.BackColor
            Case "Color06"
                lbl06.BackColor = HexToColor(value)
                dsFile.Label06Color = lbl06.BackColor
            Case "Color07"
                lbl07.BackColor = HexToColor(value)
                dsFile.Label07Color = lbl07.BackColor
            Case "Color08"
                lbl08.BackColor = HexToColor(value)
                dsFile.Label08Color = lbl08.BackColor
            Case "Color09"
                lbl09.BackColor = HexToColor(value)
                dsFile.Label09Color = lbl09.BackColor
            Case "Color10"
                lbl10.BackColor = HexToColor(value)
                dsFile.Label10Color = lbl10.BackColor
            Case "Color11"
                lbl11.BackColor = HexToColor(value)
                dsInfo.Label11Color = lbl11.BackColor
            Case "Color12"
                lbl12.BackColor = HexToColor(value)
                dsInfo.Label12Color = lbl12.BackColor
        End Select

    End Sub

    ''' <summary>
    ''' Writes every section, then the system lines, to sFile. A success message appears only if no
    ''' exception was raised. On failure, errorBox shows the exception text and the file may be left
    ''' partly written.
    ''' </summary>
    Private Sub saveProj(ByVal sFile As String)
        ' Indexes match the loop counter below. Index 0 ("system") is not used in the loop because
        ' the system lines are written separately after it.
        Dim sHeader() As String = New String() {"system", "logo", "icon", "file", "info", "gba", "ico01", "ico02", "ico03"}
        Dim bHasError As Boolean = False

        ' A blank or all-space path returns without writing anything and without any message.
        If sFile.Trim = "" Then Exit Sub

        Dim objWriter As IO.StreamWriter = Nothing
        Try
            ' False opens the file for overwrite, not append. The default encoding is UTF-8, which
            ' matches the UTF-8 reader in loadProj.
            objWriter = My.Computer.FileSystem.OpenTextFileWriter(sFile, False)

            objWriter.WriteLine(";=====================================================")
            objWriter.WriteLine(";=  R4 Theme Creator Gallanex")
            objWriter.WriteLine(";=  by raldevan")
            objWriter.WriteLine(";=  http://themes.example/r4tc/")
            objWriter.WriteLine(";=====================================================")

            Dim ds As ZimG2
            Dim txtImgPath As TextBox
            Dim cbMask As CheckBox
            Dim cbLink As CheckBox
            Dim cbLinkGBA As New CheckBox 'dummy for GBA handle

            For i As Integer = 1 To 8 'don't set i=0 or i=9

                Select Case i
                    Case 1
                        txtImgPath = txtImgPath_Logo
                        cbMask = cbMask_Logo
                        cbLink = cbLink_Logo
                        ds = dsLogo
                    Case 2
                        txtImgPath = txtImgPath_Icon
                        cbMask = cbMask_Icon
                        cbLink = cbLink_Icon
                        ds = dsIcon
                    Case 3
                        txtImgPath = txtImgPath_File
                        cbMask = cbMask_File
                        cbLink = cbLink_File
                        ds = dsFile
                    Case 4
                        txtImgPath = txtImgPath_Info
                        cbMask = cbMask_Info
                        cbLink = cbLink_Info
                        ds = dsInfo
                    Case 5
                        txtImgPath = txtImgPath_GBA
                        cbMask = cbMask_GBA
                        cbLink = cbLinkGBA
                        cbLink.Checked = False
                        ds = dsGBA
                    Case 6
                        txtImgPath = txtImgPath_Ico01
                        ' For the three icons, the crop checkbox fills the cbMask slot. cbLink is
                        ' left unset for them and is read only when i is below 6.
                        cbMask = cbCrop_Ico01
                        ds = dsIcon.iconGame
                    Case 7
                        txtImgPath = txtImgPath_Ico02
                        cbMask = cbCrop_Ico02
                        ds = dsIcon.iconMedia
                    Case 8
                        txtImgPath = txtImgPath_Ico03
                        cbMask = cbCrop_Ico03
                        ds = dsIcon.iconSlot2
                End Select
                If i > 0 And i < 9 Then
                    objWriter.WriteLine(sHeader(i) & ".imagepath=" & txtImgPath.Text)
                    ' Booleans are written as "True" or "False", which CBool turns back into the
                    ' same values on load.
                    objWriter.WriteLine(sHeader(i) & ".24bit=" & ds.Is24Bit)
                    objWriter.WriteLine(sHeader(i) & ".scale=" & ds.Scale)
                    objWriter.WriteLine(sHeader(i) & ".xshift=" & ds.iXShift)
                    objWriter.WriteLine(sHeader(i) & ".yshift=" & ds.iYShift)
                    objWriter.WriteLine(sHeader(i) & ".align=" & ds.ImageAlignment)
                    objWriter.WriteLine(sHeader(i) & ".size=" & ds.ImageSizeMode)
                    objWriter.WriteLine(sHeader(i) & ".bg=" & ds.DrawBackground)
                    ' Colors are written with ColorToHEX and read back with HexToColor, so a color
                    ' survives a save and load.
                    objWriter.WriteLine(sHeader(i) & ".bgcolor=" & ColorToHEX(ds.BackgroundColor))
                    ' Panels 1-5 carry mask settings, while icons 6-8 only carry a crop flag.
                    ' loadProj checks bIsPanel to tell the two apart.
                    If i < 6 Then
                        objWriter.WriteLine(sHeader(i) & ".mask=" & ds.IsDrawMask)
                        objWriter.WriteLine(sHeader(i) & ".masktrans=" & ds.MaskTrans)
                        objWriter.WriteLine(sHeader(i) & ".maskcolor=" & ColorToHEX(ds.MaskColor))
                        objWriter.WriteLine(sHeader(i) & ".maskheight=" & ds.MaskHeight)
                        objWriter.WriteLine(sHeader(i) & ".maskwidth=" & ds.MaskWidth)
                        objWriter.WriteLine(sHeader(i) & ".maskx=" & ds.MaskX)
                        objWriter.WriteLine(sHeader(i) & ".masky=" & ds.MaskY)
                        If i Mod 2 > 0 Then objWriter.WriteLine(sHeader(i) & ".link=" & cbLink.Checked)
                    Else
                        objWriter.WriteLine(sHeader(i) & ".crop=" & cbMask.Checked)
                    End If
                End If
            Next
            ' System lines come after all section lines. Each line is read on its own, so loadProj
            ' does not depend on this order.
            objWriter.WriteLine("system.Title=" & txtTitle.Text)
            objWriter.WriteLine("system.Author=" & txtAuthor.Text)
            objWriter.WriteLine("system.Color00=" & ColorToHEX(lbl00.BackColor))
            objWriter.WriteLine("system.Color01=" & ColorToHEX(lbl01.BackColor))
            objWriter.WriteLine("system.Color02=" & ColorToHEX(lbl02.BackColor))
            objWriter.WriteLine("system.Color03=" & ColorToHEX(lbl03.BackColor))
            objWriter.WriteLine("system.Color04=" & ColorToHEX(lbl04.BackColor))
            objWriter.WriteLine("system.Color05=" & ColorToHEX(lbl05.BackColor))
            objWriter.WriteLine("system.Color06=" & ColorToHEX(lbl06.BackColor))
            objWriter.WriteLine("system.Color07=" & ColorToHEX(lbl07.BackColor))
            objWriter.WriteLine("system.Color08=" & ColorToHEX(lbl08.BackColor))
            objWriter.WriteLine("system.Color09=" & ColorToHEX(lbl09.BackColor))
            objWriter.WriteLine("system.Color10=" & ColorToHEX(lbl10.BackColor))
            objWriter.WriteLine("system.Color11=" & ColorToHEX(lbl11.BackColor))
            objWriter.WriteLine("system.Color12=" & ColorToHEX(lbl12.BackColor))
            objWriter.Close()
        Catch ex As Exception
            errorBox(ex.Message, "Error")
            bHasError = True
        Finally
            ' Finally also closes the writer when a write throws. The extra Close after the one
            ' inside Try has no further effect on a StreamWriter.
            If objWriter IsNot Nothing Then objWriter.Close()
        End Try
        If bHasError = False Then
            MessageBox.Show("Project saved:" & vbCrLf & sFile, My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Reads sFile and applies each section.key=value line to the matching control or preview as
    ''' soon as it is read. A failure stops reading, but keys already applied stay in place. Panels
    ''' are redrawn at the end whether or not the load succeeded.
    ''' </summary>
    Private Sub loadProj(ByVal sFile As String)
        Dim sLoad As String
        Dim s() As String = New String(1) {}
        Dim sSection As String
        Dim sHeader() As String = New String() {"system", "logo", "icon", "file", "info", "gba", "ico01", "ico02", "ico03"}
        Dim bLoadOK As Boolean
        Dim sOldFileMsg As String
        Dim sKey As String

        ' Only the rejection message depends on the language setting. Parsing does not.
        If My.Settings.SettingLanguage = "zh-HK" Then
            sOldFileMsg = "這是舊版本的檔案，請先使用轉換器將檔案轉換。" & vbCrLf & _
            "檔案不會被載入。"
        Else
            sOldFileMsg = "This file is old version, please use convertor to convert the file first." & vbCrLf & _
            "File will NOT be loaded."
        End If

        Dim cbLinkGBA As New CheckBox 'dummy for GBA handle
        Dim bHasError As Boolean = False
        Dim bIsPanel As Boolean

        If sFile.Trim = "" Then Exit Sub

        ' The check is case-sensitive: a name ending in ".r4tc" is rejected with the message
        ' before the file is opened.
        If sFile.EndsWith(".r4tc") = True Then
            MessageBox.Show(sOldFileMsg, My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim objReader As IO.StreamReader = Nothing

        Try

            objReader = My.Computer.FileSystem.OpenTextFileReader(sFile, System.Text.Encoding.UTF8)


            Do While Not objReader.EndOfStream
                sLoad = objReader.ReadLine()

                ' Lines starting with ";" are skipped, which includes the banner that saveProj
                ' writes.
                If sLoad.StartsWith(";") = False Then
                    ' Everything after the first "=" is the value, so a path or title may itself
                    ' contain "=".
                    s = sLoad.Split(New Char() {"="c}, 2)
                    ' A line with no "." in its key, including an empty line, makes index 1 fail
                    ' here. A line with no "=" fails later at s(1). In both cases the Catch ends
                    ' the rest of the load.
                    sSection = s(0).Split("."c)(0)
                    sKey = s(0).Split("."c)(1)

                    Dim ds As ZimG2
                    Dim txtImgPath As TextBox
                    Dim cbMask As CheckBox
                    Dim cbLink As CheckBox
                    Dim lblBG As Label

                    ' Both flags are reset on every line, so a line's result never carries over
                    ' from the line before it.
                    bLoadOK = True
                    bIsPanel = True

                    Select Case sSection
                        Case sHeader(1)
                            txtImgPath = txtImgPath_Logo
                            cbMask = cbMask_Logo
                            cbLink = cbLink_Logo
                            lblBG = lblBG_Logo
                            ds = dsLogo
                        Case sHeader(2)
                            txtImgPath = txtImgPath_Icon
                            cbMask = cbMask_Icon
                            cbLink = cbLink_Icon
                            lblBG = lblBG_Icon
                            ds = dsIcon
                        Case sHeader(3)
                            txtImgPath = txtImgPath_File
                            cbMask = cbMask_File
                            cbLink = cbLink_File
                            lblBG = lblBG_File
                            ds = dsFile
                        Case sHeader(4)
                            txtImgPath = txtImgPath_Info
                            cbMask = cbMask_Info
                            cbLink = cbLink_Info
                            lblBG = lblBG_Info
                            ds = dsInfo
                        Case sHeader(5)
                            txtImgPath = txtImgPath_GBA
                            cbMask = cbMask_GBA
                            cbLink = cbLinkGBA
                            lblBG = lblBG_GBA
                            ds = dsGBA
                        Case sHeader(6)
                            txtImgPath = txtImgPath_Ico01
                            cbMask = cbCrop_Ico01
                            lblBG = lblBG_Ico01
                            ds = dsIcon.iconGame
                            bIsPanel = False
                        Case sHeader(7)
                            txtImgPath = txtImgPath_Ico02
                            cbMask = cbCrop_Ico02
                            lblBG = lblBG_Ico02
                            ds = dsIcon.iconMedia
                            bIsPanel = False
                        Case sHeader(8)
                            txtImgPath = txtImgPath_Ico03
                            cbMask = cbCrop_Ico03
                            lblBG = lblBG_Ico03
                            ds = dsIcon.iconSlot2
                            bIsPanel = False
                        ' "system" and any unknown section land here. Only "system" is used, in
                        ' the Else branch further down.
                        Case Else
                            bLoadOK = False
                            bIsPanel = False
                    End Select
                    If bLoadOK Then
                        ' Values are trimmed, so spaces at either end of a path or title are lost.
                        s(1) = s(1).Trim
                        Select Case sKey
                            Case "imagepath"
                                txtImgPath.Text = s(1)
                                ' An empty imagepath clears the path box but loads no image.
                                If s(1).Length > 0 Then
                                    If bIsPanel Then
                                        ' Panels load through loadImgToPB with the section name.
                                        ' Icons go through loadImgToIco, which clears and then
                                        ' resets the same path box.
                                        loadImgToPB(sSection, s(1))
                                    Else
                                        loadImgToIco(sSection, s(1))
                                    End If
                                End If
                            Case "24bit"
                                ' CBool, CDbl and CInt throw on text they cannot convert, and the
                                ' Catch then ends the whole load.
                                ds.Is24Bit = CBool(s(1))
                            Case "scale"
                                ds.Scale = CDbl(s(1))
                            Case "xshift"
                                ds.iXShift = CInt(s(1))
                            Case "yshift"
                                ds.iYShift = CInt(s(1))
                            Case "align"
                                ds.ImageAlignment = CInt(s(1))
                            Case "size"
                                ds.ImageSizeMode = CInt(s(1))
                            Case "bg"
                                ds.DrawBackground = CBool(s(1))

                                ';//////////////////////////////////////////////////////////////////////////
                                ';/ for transparency linking
                                ';/
                                Select Case sSection
                                    Case "ico01"
                                        ' The transparency checkbox ends up as the opposite of bg:
                                        ' "True" leaves it unchecked and "False" leaves it
                                        ' checked.
                                        cbTrans_Ico01.Checked = CBool(s(1))
                                        cbTrans_Ico01.Checked = Not cbTrans_Ico01.Checked
                                    Case "ico02"
                                        cbTrans_Ico02.Checked = CBool(s(1))
                                        cbTrans_Ico02.Checked = Not cbTrans_Ico02.Checked
                                    Case "ico03"
                                        cbTrans_Ico03.Checked = CBool(s(1))
                                        cbTrans_Ico03.Checked = Not cbTrans_Ico03.Checked
                                End Select
                            ';/
                            ';/ end of linking
                            ';/////////////////////////////////////////////////////////////////////////
                            Case "bgcolor"
                                ' The swatch label copies the preview's color so the form shows
                                ' the loaded background.
                                ds.BackgroundColor = HexToColor(s(1))
                                lblBG.BackColor = ds.BackgroundColor
                            Case "mask" 'and icon "crop" share same object
                                ' bIsPanel is True only for the five panels. Mask keys under
                                ' ico01-ico03 are ignored.
                                If bIsPanel Then ds.IsDrawMask = CBool(s(1))
                            Case "masktrans"
                                If bIsPanel Then ds.MaskTrans = CInt(s(1))
                            Case "maskcolor"
                                If bIsPanel Then ds.MaskColor = HexToColor(s(1))
                            Case "maskheight"
                                If bIsPanel Then ds.MaskHeight = CInt(s(1))
                            Case "maskwidth"
                                If bIsPanel Then ds.MaskWidth = CInt(s(1))
                            Case "maskx"
                                If bIsPanel Then ds.MaskX = CInt(s(1))
                            Case "masky"
                                If bIsPanel Then ds.MaskY = CInt(s(1))
                            Case "link"
                                ' Only the logo and file link checkboxes are restored. The
                                ' gba.link line that saveProj writes is read but dropped.
                                If sSection = "logo" Or sSection = "file" Then
                                    cbLink.Checked = CBool(s(1))
                                End If
                            Case "crop"
                                ' Crop applies only to the three icons. It sets both the checkbox
                                ' and the matching crop flag on dsIcon, so both hold the saved
                                ' value.
                                If bIsPanel = False Then
                                    cbMask.Checked = CBool(s(1))
                                    Select Case sSection
                                        Case "ico01"
                                            dsIcon.CropGameIcon = CBool(s(1))
                                        Case "ico02"
                                            dsIcon.CropMediaIcon = CBool(s(1))
                                        Case "ico03"
                                            dsIcon.CropSlot2Icon = CBool(s(1))
                                    End Select
                                End If
                        End Select
                    Else
                        ' Section names other than the known ones and "system" are ignored without
                        ' any message.
                        If sSection = "system" Then
                            'header.key, property
                            s(1) = s(1).Trim
                            ' For example, "system.Color05=..." arrives here as key "Color05" with
                            ' its trimmed hex value.
                            loadR4Setting(sKey, s(1))
                        End If
                    End If
                End If
            Loop
            objReader.Close()

        Catch ex As Exception
            errorBox(ex.Message, "Error")
            bHasError = True
        Finally
            ' Closing in Finally releases the file even when parsing threw partway through.
            If objReader IsNot Nothing Then objReader.Close()
        End Try
        If bHasError = False Then
            MessageBox.Show("Project loaded:" & vbCrLf & sFile, My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ' Only the five panels are redrawn here. Icon images are updated by loadImgToIco as their
        ' paths are read.
        redrawPB("logo")
        redrawPB("icon")
        redrawPB("file")
        redrawPB("info")
        redrawPB("gba")
    End Sub

    ''' <summary>
    ''' Copies image, background, size, alignment, scale and shift settings from fromDS to toDS. The
    ''' vertical shift moves by 192 plus the 92-pixel border, adjusted by the link offset. Mask
    ''' settings are not copied, so each preview keeps its own.
    ''' </summary>
    Private Sub copyDSSettings(ByRef fromDS As ZimG2, ByRef toDS As ZimG2, ByVal bPushUp As Boolean)
        Dim border As Integer
        border = 92
        Dim nLinkOffset As Long = 0
        ' Text that is not numeric gives an offset of 0. Int rounds down, so "3.7" gives 3 and
        ' "-2.5" gives -3.
        If IsNumeric(txtLinkValue.Text) Then
            nLinkOffset = CLng(Int(txtLinkValue.Text))
        End If

        ' The same Image reference is assigned to toDS. No separate image copy is made here.
        toDS.Image = fromDS.Image
        toDS.BackgroundColor = fromDS.BackgroundColor
        toDS.DrawBackground = fromDS.DrawBackground
        toDS.Height = fromDS.Height
        toDS.ImageAlignment = fromDS.ImageAlignment
        toDS.ImageSizeMode = fromDS.ImageSizeMode
        toDS.iRHeight = fromDS.iRHeight
        toDS.iRWidth = fromDS.iRWidth
        toDS.Is24Bit = fromDS.Is24Bit
        toDS.iXShift = fromDS.iXShift
        If bPushUp Then
            ' Up and down use the same offset with opposite signs, so one of each gets back the
            ' start. With nLinkOffset 4, iYShift 10 becomes 10 - 284 + 4 = -270 going up, and
            ' -270 + 284 - 4 = 10 coming back down.
            toDS.iYShift = CInt(fromDS.iYShift - (192 + border) + nLinkOffset)
        Else
            ' Pushing down adds the 284 and subtracts the link offset, which is the reverse of the
            ' push-up branch.
            toDS.iYShift = CInt(fromDS.iYShift + (192 + border) - nLinkOffset)
        End If


        toDS.Scale = fromDS.Scale
        toDS.Width = fromDS.Width
    End Sub

    ''' <summary>
    ''' Applies an icon image for ICO01 to ICO03 (matched in any letter case) through
    ''' dsIcon.setIcon. Other names return with no change. The path box is filled only after setIcon
    ''' succeeds.
    ''' </summary>
    Private Sub loadImgToIco(ByVal sPB As String, ByVal sPath As String)
        sPB = sPB.ToUpper
        Dim txtImgPath As TextBox
        Select Case sPB
            Case "ICO01"
                txtImgPath = txtImgPath_Ico01
            Case "ICO02"
                txtImgPath = txtImgPath_Ico02
            Case "ICO03"
                txtImgPath = txtImgPath_Ico03
            Case Else
                Exit Sub
        End Select
        Try
            ' Clearing the box first means it stays empty if setIcon throws.
            txtImgPath.Text = ""
            dsIcon.setIcon(sPB, sPath)
            txtImgPath.Text = sPath
        Catch ex As Exception
            ' A failed load is not reported: setIcon is called again with an empty path, and the
            ' path box stays cleared.
            dsIcon.setIcon(sPB, "")
        End Try
    End Sub

End Class
