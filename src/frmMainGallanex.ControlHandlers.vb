' Wires the main form's controls to the screen objects dsLogo, dsIcon, dsFile, dsInfo and dsGBA.
' Most handlers change one property on one of these objects, such as alignment, scale, image,
' background, mask or shift, and then call redrawPB or redrawIco with a key naming the screen or
' icon slot to repaint. Images arrive either by drag and drop onto the picture boxes or through
' the shared OpenFileDialog, and both routes pass through loadImgToPB or loadImgToIco before the
' redraw. The icon picture boxes are split into three hit rectangles: DragOver stores the hovered
' slot in the form field iIcon and the following DragDrop reads it, so DragOver must run before
' DragDrop. Link checkboxes carry scale changes, clears and loads between the logo and icon
' screens and between the file and info screens, and changing the TabControl1 tab keeps the side
' radio buttons and the shown DS screen in step.
Partial Public Class frmMainGallanex
    Inherits System.Windows.Forms.Form

#Region "PictureBox Control"

    ''' <summary>
    ''' The nine alignment buttons each set one ZimG2.Alignment value on dsInfo and repaint only the
    ''' info screen, because alignment is kept per screen object and is not copied to linked screens
    ''' here.
    ''' </summary>
    Private Sub btnTopLeft_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopLeft_Info.Click
        dsInfo.ImageAlignment = ZimG2.Alignment.TopLeft
        redrawPB("info")
    End Sub
    Private Sub btnTopCenter_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopCenter_Info.Click
        dsInfo.ImageAlignment = ZimG2.Alignment.TopCenter
        redrawPB("info")
    End Sub
    Private Sub btnTopRight_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopRight_Info.Click
        dsInfo.ImageAlignment = ZimG2.Alignment.TopRight
        redrawPB("info")
    End Sub
    Private Sub btnMidLeft_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMidLeft_Info.Click
        dsInfo.ImageAlignment = ZimG2.Alignment.MiddleLeft
        redrawPB("info")
    End Sub
    Private Sub btnMidCenter_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMidCenter_Info.Click
        dsInfo.ImageAlignment = ZimG2.Alignment.MiddleCenter
        redrawPB("info")
    End Sub
    Private Sub btnMidRight_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMidRight_Info.Click
        dsInfo.ImageAlignment = ZimG2.Alignment.MiddleRight
        redrawPB("info")
    End Sub
    Private Sub btnBottomLeft_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomLeft_Info.Click
        dsInfo.ImageAlignment = ZimG2.Alignment.BottomLeft
        redrawPB("info")
    End Sub
    Private Sub btnBottomCenter_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomCenter_Info.Click
        dsInfo.ImageAlignment = ZimG2.Alignment.BottomCenter
        redrawPB("info")
    End Sub
    Private Sub btnBottomRight_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomRight_Info.Click
        dsInfo.ImageAlignment = ZimG2.Alignment.BottomRight
        redrawPB("info")
    End Sub

#End Region

#Region "PictureBox DragDrop"

    ''' <summary>
    ''' GetData(FileDrop) yields an array of dropped paths, and only element 0 is loaded, so any
    ''' extra files dropped together are ignored. The tab is switched before the redraw, and the
    ''' switch raises TabControl1_SelectedIndexChanged, which shows side B for this tab.
    ''' </summary>
    Private Sub pbFile_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pbFile.DragDrop
        loadImgToPB("file", CType(e.Data.GetData(DataFormats.FileDrop), Array).GetValue(0).ToString)
        TabControl1.SelectTab("tbFileScreen")
        redrawPB("file")
    End Sub
    ''' <summary>
    ''' Reads iIcon, which pbIcon_DragOver set on the last mouse move. A value of 1, 2 or 3 loads
    ''' the file into that icon slot (ico01 game, ico02 media, ico03 slot2) and opens the matching
    ''' TabControl3 page. A value of 0 means the pointer was outside all three rectangles, so the
    ''' file replaces the whole icon screen image instead.
    ''' </summary>
    Private Sub pbIcon_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pbIcon.DragDrop
        Dim sValue As String
        sValue = CType(e.Data.GetData(DataFormats.FileDrop), Array).GetValue(0).ToString
        If iIcon = 1 Then
            loadImgToIco("ico01", sValue)
            redrawIco("game")
            TabControl3.SelectTab(1)
        ElseIf iIcon = 2 Then
            loadImgToIco("ico02", sValue)
            redrawIco("media")
            TabControl3.SelectTab(2)
        ElseIf iIcon = 3 Then
            loadImgToIco("ico03", sValue)
            redrawIco("slot2")
            TabControl3.SelectTab(3)
        Else
            loadImgToPB("icon", sValue)
            redrawPB("icon")
        End If
        ' Runs for every branch, so the icon screen tab is shown whether the drop went to a slot
        ' or to the full image.
        TabControl1.SelectTab("tbIconScreen")
    End Sub
    Private Sub pbInfo_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pbInfo.DragDrop
        loadImgToPB("info", CType(e.Data.GetData(DataFormats.FileDrop), Array).GetValue(0).ToString)
        TabControl1.SelectTab("tbInfoScreen")
        redrawPB("info")
    End Sub
    Private Sub pbLogo_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pbLogo.DragDrop
        loadImgToPB("logo", CType(e.Data.GetData(DataFormats.FileDrop), Array).GetValue(0).ToString)
        TabControl1.SelectTab("tbLogoScreen")
        redrawPB("logo")
    End Sub
    ''' <summary>
    ''' Shared DragEnter for all ten picture boxes, horizontal and vertical. It accepts only file
    ''' drops. Setting None for anything else (text, for example) blocks the drop, so the DragDrop
    ''' handlers can assume FileDrop data is present.
    ''' </summary>
    Private Sub pbLogo_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pbLogo.DragEnter, pbIcon.DragEnter, pbInfo.DragEnter, pbFile.DragEnter, pbGBA.DragEnter, pbFileV.DragEnter, pbIconV.DragEnter, pbInfoV.DragEnter, pbLogoV.DragEnter, pbGBAV.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' DragEventArgs.X and Y are screen coordinates, so the point is brought into pbIcon's space by
    ''' subtracting the form, TabControl1, GroupBox7 and picture box positions plus fixed offsets of
    ''' 3 and 31. The result is tested against the same three rectangles that pbIcon_MouseClick
    ''' uses.
    ''' </summary>
    Private Sub pbIcon_DragOver(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pbIcon.DragOver
        Dim iX As Integer = e.X - Me.Location.X - Me.TabControl1.Location.X - Me.GroupBox7.Location.X - pbIcon.Location.X - 3
        Dim iY As Integer = e.Y - Me.Location.Y - Me.TabControl1.Location.Y - Me.GroupBox7.Location.Y - pbIcon.Location.Y - 31
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' The rectangles are x 10–83, 92–165 and 174–247, all on y 62–134, each 74 px wide
            ' with 8 px gaps. Example: iX = 120, iY = 100 gives slot 2; iX = 88 falls in a gap and
            ' gives 0.
            If iX >= 10 And iX <= 83 And iY >= 62 And iY <= 134 Then
                iIcon = 1
            ElseIf iX >= 92 And iX <= 165 And iY >= 62 And iY <= 134 Then
                iIcon = 2
            ElseIf iX >= 174 And iX <= 247 And iY >= 62 And iY <= 134 Then
                iIcon = 3
            Else
                iIcon = 0
            End If
            ' The cursor effect signals the target: Move over an icon slot and Copy over the rest
            ' of the image. Either way the drop is accepted, and only iIcon decides where it goes.
            If iIcon > 0 Then : e.Effect = DragDropEffects.Move
            Else : e.Effect = DragDropEffects.Copy : End If
        End If
    End Sub

    ''' <summary>
    ''' Records in bDragIcon whether the press was the left button. The comparison parses as
    ''' (e.Button = Left) = True, which is True only for the left button.
    ''' </summary>
    Private Sub pbIcon_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbIcon.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left = True Then
            bDragIcon = True
        Else
            bDragIcon = False
        End If
    End Sub
    ''' <summary>
    ''' e.X and e.Y are already relative to pbIcon here, so no screen conversion is needed, unlike
    ''' in DragOver. A left click inside one of the three slot rectangles opens TabControl3 page 1,
    ''' 2 or 3; a click elsewhere does nothing.
    ''' </summary>
    Private Sub pbIcon_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbIcon.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left = True Then
            If e.X >= 10 And e.X <= 83 And e.Y >= 62 And e.Y <= 134 Then
                TabControl3.SelectTab(1)
            ElseIf e.X >= 92 And e.X <= 165 And e.Y >= 62 And e.Y <= 134 Then
                TabControl3.SelectTab(2)
            ElseIf e.X >= 174 And e.X <= 247 And e.Y >= 62 And e.Y <= 134 Then
                TabControl3.SelectTab(3)
            End If
        End If
    End Sub

#End Region

#Region "TrackBar Control"

    ''' <summary>
    ''' Track bar units are tenths of scale, so Value 15 gives dsLogo.Scale 1.5. When cbLink_Logo is
    ''' checked, the same scale is pushed to dsIcon and both screens are repainted.
    ''' </summary>
    Private Sub tBarLogo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tBarLogo.ValueChanged
        dsLogo.Scale = tBarLogo.Value / 10
        redrawPB("logo")
        If cbLink_Logo.Checked = True Then
            dsIcon.Scale = dsLogo.Scale
            redrawPB("icon")
        End If
    End Sub
    ''' <summary>
    ''' Mirrors tBarLogo_ValueChanged in the other direction. The icon scale is copied to the logo
    ''' only while cbLink_Logo is checked.
    ''' </summary>
    Private Sub tBarIcon_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tBarIcon.ValueChanged
        dsIcon.Scale = tBarIcon.Value / 10
        redrawPB("icon")
        If cbLink_Logo.Checked = True Then
            dsLogo.Scale = dsIcon.Scale
            redrawPB("logo")
        End If
    End Sub
    ''' <summary>
    ''' Same scheme for the file screen. Value 8 gives scale 0.8, and that scale is copied to dsInfo
    ''' when cbLink_File is checked.
    ''' </summary>
    Private Sub tBarFile_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tBarFile.ValueChanged
        dsFile.Scale = tBarFile.Value / 10
        redrawPB("file")
        If cbLink_File.Checked = True Then
            dsInfo.Scale = dsFile.Scale
            redrawPB("info")
        End If
    End Sub
    ''' <summary>
    ''' Sets the info scale from its track bar and, when cbLink_Info is checked, copies it back onto
    ''' dsFile.
    ''' </summary>
    Private Sub tBarInfo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tBarInfo.ValueChanged
        dsInfo.Scale = tBarInfo.Value / 10
        redrawPB("info")
        If cbLink_Info.Checked = True Then
            dsFile.Scale = dsInfo.Scale
            redrawPB("file")
        End If
    End Sub
    ''' <summary>
    ''' The GBA screen has no linked partner, so only dsGBA is scaled and repainted.
    ''' </summary>
    Private Sub tBarGBA_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tBarGBA.ValueChanged
        dsGBA.Scale = tBarGBA.Value / 10
        redrawPB("gba")
    End Sub
#End Region

#Region "Vertical mode"

    ''' <summary>
    ''' Vertical-layout twin of pbLogo_DragDrop. It loads into the same "logo" target and opens the
    ''' same tab, so both layouts edit one shared screen object.
    ''' </summary>
    Private Sub pbLogoV_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pbLogoV.DragDrop
        loadImgToPB("logo", CType(e.Data.GetData(DataFormats.FileDrop), Array).GetValue(0).ToString)
        TabControl1.SelectTab("tbLogoScreen")
        redrawPB("logo")
    End Sub
    ''' <summary>
    ''' Same slot routing as pbIcon_DragDrop, relying on iIcon set by pbIconV_DragOver.
    ''' </summary>
    Private Sub pbIconV_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pbIconV.DragDrop
        Dim sValue As String
        sValue = CType(e.Data.GetData(DataFormats.FileDrop), Array).GetValue(0).ToString
        If iIcon = 1 Then
            loadImgToIco("ico01", sValue)
            redrawIco("game")
            TabControl3.SelectTab(1)
        ElseIf iIcon = 2 Then
            loadImgToIco("ico02", sValue)
            redrawIco("media")
            TabControl3.SelectTab(2)
        ElseIf iIcon = 3 Then
            loadImgToIco("ico03", sValue)
            redrawIco("slot2")
            TabControl3.SelectTab(3)
        Else
            loadImgToPB("icon", sValue)
            redrawPB("icon")
        End If
        TabControl1.SelectTab("tbIconScreen")
    End Sub
    ''' <summary>
    ''' Loads the first dropped path into the shared file screen, as the horizontal pbFile does.
    ''' </summary>
    Private Sub pbFileV_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pbFileV.DragDrop
        loadImgToPB("file", CType(e.Data.GetData(DataFormats.FileDrop), Array).GetValue(0).ToString)
        TabControl1.SelectTab("tbFileScreen")
        redrawPB("file")
    End Sub
    ''' <summary>
    ''' Loads the first dropped path into the shared info screen, as the horizontal pbInfo does.
    ''' </summary>
    Private Sub pbInfoV_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pbInfoV.DragDrop
        loadImgToPB("info", CType(e.Data.GetData(DataFormats.FileDrop), Array).GetValue(0).ToString)
        TabControl1.SelectTab("tbInfoScreen")
        redrawPB("info")
    End Sub
    ''' <summary>
    ''' Converts the screen point to pbIconV space using only the form, TabControl1 and picture box
    ''' positions plus fixed offsets of 8 and 72. No group box is subtracted here, unlike
    ''' pbIcon_DragOver. The slot rectangles and the iIcon values are identical.
    ''' </summary>
    Private Sub pbIconV_DragOver(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pbIconV.DragOver
        Dim iX As Integer = e.X - Me.Location.X - Me.TabControl1.Location.X - Me.pbIconV.Location.X - 8
        Dim iY As Integer = e.Y - Me.Location.Y - Me.TabControl1.Location.Y - Me.pbIconV.Location.Y - 72
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            If iX >= 10 And iX <= 83 And iY >= 62 And iY <= 134 Then
                iIcon = 1
            ElseIf iX >= 92 And iX <= 165 And iY >= 62 And iY <= 134 Then
                iIcon = 2
            ElseIf iX >= 174 And iX <= 247 And iY >= 62 And iY <= 134 Then
                iIcon = 3
            Else
                iIcon = 0
            End If
            If iIcon > 0 Then : e.Effect = DragDropEffects.Move
            Else : e.Effect = DragDropEffects.Copy : End If
        End If
    End Sub

#End Region

#Region "Menu Control"

    ''' <summary>
    ''' Opens the mnuLang drop-down in code, so the language list appears without opening it from
    ''' the menu bar.
    ''' </summary>
    Private Sub btnLang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mnuLang.ShowDropDown()
    End Sub
    ''' <summary>
    ''' ShowDialog keeps the main form blocked until the about box is closed.
    ''' </summary>
    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        frmAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' Creates a new preview window on each click and fills its four picture boxes from getDSScreen
    ''' on each DS screen object. Show(Me) makes it owned by and non-modal to the main form. Each
    ''' window shows the screens as they were when it opened, because later changes are not pushed
    ''' to it.
    ''' </summary>
    Private Sub PreviewWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewWindowToolStripMenuItem.Click
        Dim frm As New frmPreview
        frm.pbLogo.Image = dsLogo.getDSScreen
        frm.pbIcon.Image = dsIcon.getDSScreen
        frm.pbFile.Image = dsFile.getDSScreen
        frm.pbInfo.Image = dsInfo.getDSScreen
        frm.Show(Me)
    End Sub

#End Region

#Region "Project Control"

    ''' <summary>
    ''' The Filter is reset on every open because the image loading buttons reuse the same
    ''' OpenFileDialog with sFileFilter. A cancelled dialog leaves the current project untouched.
    ''' </summary>
    Private Sub btnLoadProj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadProj.Click
        OpenFileDialog.Filter = sProjFilter
        Dim dlgLoadProj As System.Windows.Forms.DialogResult
        dlgLoadProj = OpenFileDialog.ShowDialog
        If dlgLoadProj = Windows.Forms.DialogResult.OK Then
            loadProj(OpenFileDialog.FileName)
        End If
    End Sub
    ''' <summary>
    ''' Sets both the filter and the default extension, so a name typed without an extension gets
    ''' sProjDefExt. saveProj runs only on OK.
    ''' </summary>
    Private Sub btnSaveProj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveProj.Click
        SaveFileDialog.Filter = sProjFilter : SaveFileDialog.DefaultExt = sProjDefExt
        Dim dlgSaveProj As System.Windows.Forms.DialogResult
        dlgSaveProj = SaveFileDialog.ShowDialog
        If dlgSaveProj = Windows.Forms.DialogResult.OK Then
            saveProj(SaveFileDialog.FileName)
        End If
    End Sub
#End Region

#Region "Icon Selection"

    ''' <summary>
    ''' Checking transparency turns off the background fill and disables the colour label.
    ''' Unchecking re-applies the label's BackColor, so the label keeps the last chosen colour
    ''' between toggles.
    ''' </summary>
    Private Sub cbTrans_Ico01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTrans_Ico01.CheckedChanged
        If cbTrans_Ico01.Checked = True Then
            Me.lblBG_Ico01.Enabled = False
            dsIcon.iconGame.DrawBackground = False
        Else
            Me.lblBG_Ico01.Enabled = True
            dsIcon.iconGame.BackgroundColor = lblBG_Ico01.BackColor
            dsIcon.iconGame.DrawBackground = True
        End If
        redrawIco("game")
    End Sub
    ''' <summary>
    ''' While cbTrans_Ico01 is checked the label is disabled, and a disabled control raises no
    ''' Click, so this path runs only with transparency off. A new colour is stored on the label
    ''' first and then copied to the icon, keeping both in agreement.
    ''' </summary>
    Private Sub lblBG_Ico01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBG_Ico01.Click
        Dim dlgColor As System.Windows.Forms.DialogResult
        dlgColor = ColorDialog.ShowDialog
        If dlgColor = Windows.Forms.DialogResult.OK Then
            lblBG_Ico01.BackColor = ColorDialog.Color
            dsIcon.iconGame.BackgroundColor = lblBG_Ico01.BackColor
            dsIcon.iconGame.DrawBackground = True
            redrawIco("game")
        End If
    End Sub

    ''' <summary>
    ''' Same transparency handling as for the game icon, applied to the media icon slot.
    ''' </summary>
    Private Sub cbTrans_Ico02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTrans_Ico02.CheckedChanged
        If cbTrans_Ico02.Checked = True Then
            Me.lblBG_Ico02.Enabled = False
            dsIcon.iconMedia.DrawBackground = False
        Else
            Me.lblBG_Ico02.Enabled = True
            dsIcon.iconMedia.BackgroundColor = lblBG_Ico02.BackColor
            dsIcon.iconMedia.DrawBackground = True
        End If
        redrawIco("media")
    End Sub
    ''' <summary>
    ''' Stores the chosen colour on lblBG_Ico02 and on the media icon, then repaints. Cancel leaves
    ''' both as they were.
    ''' </summary>
    Private Sub lblBG_Ico02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBG_Ico02.Click
        Dim dlgColor As System.Windows.Forms.DialogResult
        dlgColor = ColorDialog.ShowDialog
        If dlgColor = Windows.Forms.DialogResult.OK Then
            lblBG_Ico02.BackColor = ColorDialog.Color
            dsIcon.iconMedia.BackgroundColor = lblBG_Ico02.BackColor
            dsIcon.iconMedia.DrawBackground = True
            redrawIco("media")
        End If
    End Sub

    ''' <summary>
    ''' Same transparency handling, applied to the slot2 icon.
    ''' </summary>
    Private Sub cbTrans_Ico03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTrans_Ico03.CheckedChanged
        If cbTrans_Ico03.Checked = True Then
            Me.lblBG_Ico03.Enabled = False
            dsIcon.iconSlot2.DrawBackground = False
        Else
            Me.lblBG_Ico03.Enabled = True
            dsIcon.iconSlot2.BackgroundColor = lblBG_Ico03.BackColor
            dsIcon.iconSlot2.DrawBackground = True
        End If
        redrawIco("slot2")
    End Sub
    ''' <summary>
    ''' Stores the chosen colour on lblBG_Ico03 and on the slot2 icon, then repaints.
    ''' </summary>
    Private Sub lblBG_Ico03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBG_Ico03.Click
        Dim dlgColor As System.Windows.Forms.DialogResult
        dlgColor = ColorDialog.ShowDialog
        If dlgColor = Windows.Forms.DialogResult.OK Then
            lblBG_Ico03.BackColor = ColorDialog.Color
            dsIcon.iconSlot2.BackgroundColor = lblBG_Ico03.BackColor
            dsIcon.iconSlot2.DrawBackground = True
            redrawIco("slot2")
        End If
    End Sub

    Private Sub pbIconV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbIconV.Click
    End Sub
    ''' <summary>
    ''' Same click-to-tab mapping as pbIcon_MouseClick, using coordinates relative to pbIconV.
    ''' </summary>
    Private Sub pbIconV_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbIconV.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left = True Then
            If e.X >= 10 And e.X <= 83 And e.Y >= 62 And e.Y <= 134 Then
                TabControl3.SelectTab(1)
            ElseIf e.X >= 92 And e.X <= 165 And e.Y >= 62 And e.Y <= 134 Then
                TabControl3.SelectTab(2)
            ElseIf e.X >= 174 And e.X <= 247 And e.Y >= 62 And e.Y <= 134 Then
                TabControl3.SelectTab(3)
            End If
        End If
    End Sub

#End Region

#Region "Export Control"

    ''' <summary>
    ''' The three export options are independent, and each checked one runs in turn (BMP, then INI,
    ''' then preview) against the path text as entered. The completion message shows even when none
    ''' is checked.
    ''' </summary>
    Private Sub btnExDS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExDS.Click
        Dim sExportPath As String = txtExportPath.Text

        If cbExptBMP.Checked Then
            exportDS(sExportPath)
        End If
        If cbExptINI.Checked Then
            exportINI(sExportPath)
        End If
        If cbExptPreview.Checked Then
            exportPreview(sExportPath)
        End If

        ' The message is chosen by the SettingLanguage user setting: only "zh-HK" gets the
        ' localized text, and every other value gets English.
        If My.Settings.SettingLanguage = "zh-HK" Then
            MessageBox.Show("儲存完成", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Export completed.", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Localizes the folder dialog prompt by the same SettingLanguage test. The export path box is
    ''' updated only on OK, so cancelling keeps the previous path.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If My.Settings.SettingLanguage = "zh-HK" Then
            FolderDialog.Description = "選擇儲存資料夾"
        Else
            FolderDialog.Description = "Please select a folder to export R4DS theme"
        End If
        Dim dlgFolder As System.Windows.Forms.DialogResult
        dlgFolder = FolderDialog.ShowDialog
        If dlgFolder = Windows.Forms.DialogResult.OK Then
            Dim sPath As String = FolderDialog.SelectedPath
            Me.txtExportPath.Text = sPath
        End If
    End Sub

#End Region

#Region "Screen Selection"

    ''' <summary>
    ''' CheckedChanged also fires on the radio that becomes unchecked. The Checked test makes only
    ''' the newly selected button call toggleDSScreen. True selects side A.
    ''' </summary>
    Private Sub rbSideA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSideA.CheckedChanged
        If rbSideA.Checked = True Then
            toggleDSScreen(True)
        End If
    End Sub
    ''' <summary>
    ''' Calls toggleDSScreen(False) only when side B becomes selected.
    ''' </summary>
    Private Sub rbSideB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSideB.CheckedChanged
        If rbSideB.Checked = True Then
            toggleDSScreen(False)
        End If
    End Sub
    ''' <summary>
    ''' Only the check transition switches to the GBA screen. Leaving GBA happens through the side A
    ''' or side B handlers.
    ''' </summary>
    Private Sub rbGBA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGBA.CheckedChanged
        If rbGBA.Checked = True Then
            toggleGBAScreen(True)
        End If
    End Sub

#End Region

#Region "Clear Image Control"

    Private Sub btnClearImg_Logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearImg_Logo.Click
        dsLogo.Image = Nothing
        Me.txtImgPath_Logo.Text = ""
        redrawPB("logo")
        If Me.cbLink_Logo.Checked = True Then
            dsIcon.Image = Nothing
            Me.txtImgPath_Icon.Text = ""
            redrawPB("icon")
        End If
    End Sub
    Private Sub btnClearImg_Icon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearImg_Icon.Click
        dsIcon.Image = Nothing
        Me.txtImgPath_Icon.Text = ""
        redrawPB("icon")
        If Me.cbLink_Icon.Checked = True Then
            dsLogo.Image = Nothing
            Me.txtImgPath_Logo.Text = ""
            redrawPB("logo")
        End If
    End Sub
    Private Sub btnClearImg_File_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearImg_File.Click
        dsFile.Image = Nothing
        Me.txtImgPath_File.Text = ""
        redrawPB("file")
        If Me.cbLink_File.Checked = True Then
            dsInfo.Image = Nothing
            Me.txtImgPath_Info.Text = ""
            redrawPB("info")
        End If
    End Sub
    Private Sub btnClearImg_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearImg_Info.Click
        dsInfo.Image = Nothing
        Me.txtImgPath_Info.Text = ""
        redrawPB("info")
        If Me.cbLink_Info.Checked = True Then
            dsFile.Image = Nothing
            Me.txtImgPath_File.Text = ""
            redrawPB("file")
        End If
    End Sub
    Private Sub btnClearImg_GBA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearImg_GBA.Click
        dsGBA.Image = Nothing
        Me.txtImgPath_GBA.Text = ""
        redrawPB("gba")
        Me.cbExptGBA.Checked = False
    End Sub

    Private Sub btnClearImg_Ico01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearImg_Ico01.Click
        dsIcon.iconGame.Image = Nothing
        Me.txtImgPath_Ico01.Text = ""
        redrawIco("game")
    End Sub
    Private Sub btnClearImg_Ico02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearImg_Ico02.Click
        dsIcon.iconMedia.Image = Nothing
        Me.txtImgPath_Ico02.Text = ""
        redrawIco("media")
    End Sub
    Private Sub btnClearImg_Ico03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearImg_Ico03.Click
        dsIcon.iconSlot2.Image = Nothing
        Me.txtImgPath_Ico03.Text = ""
        redrawIco("slot2")
    End Sub

#End Region

#Region "Screen Control"

    ''' <summary>
    ''' Maps tab index to screen: 0 and 1 show side A, 2 and 3 show side B, 4 shows GBA, and other
    ''' indexes change nothing. Setting the radio button raises its own CheckedChanged, which
    ''' repeats the same toggle call with the same argument, so the result does not change.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Select Case Me.TabControl1.SelectedIndex
            Case 0, 1 : toggleDSScreen(True) : rbSideA.Checked = True
            Case 2, 3 : toggleDSScreen(False) : rbSideB.Checked = True
            Case 4 : toggleGBAScreen(True) : rbGBA.Checked = True
        End Select
    End Sub
    ''' <summary>
    ''' Clicking the GBA preview jumps to the GBA tab, and that selection switches the display to
    ''' the GBA screen.
    ''' </summary>
    Private Sub pbGBA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbGBA.Click
        TabControl1.SelectTab("tbGBA")
    End Sub
    ''' <summary>
    ''' Loads the first dropped file into the GBA screen and shows the GBA tab before repainting.
    ''' </summary>
    Private Sub pbGBA_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pbGBA.DragDrop
        loadImgToPB("gba", CType(e.Data.GetData(DataFormats.FileDrop), Array).GetValue(0).ToString)
        TabControl1.SelectTab("tbGBA")
        redrawPB("gba")
    End Sub
    ''' <summary>
    ''' Vertical-layout twin of pbGBA_DragDrop, using the same dsGBA object.
    ''' </summary>
    Private Sub pbGBAV_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pbGBAV.DragDrop
        loadImgToPB("gba", CType(e.Data.GetData(DataFormats.FileDrop), Array).GetValue(0).ToString)
        TabControl1.SelectTab("tbGBA")
        redrawPB("gba")
    End Sub

#End Region

#Region "GBA Control"

    ''' <summary>
    ''' Acts only on EndScroll, so dragging the thumb causes one redraw instead of one per step. The
    ''' scrollbar value is offset by the larger of 256 and iRWidth. Example: iRWidth 300 and
    ''' NewValue 350 give iXShift 50; iRWidth 200 and NewValue 230 give iXShift −26. DoEvents lets
    ''' pending UI messages run before the repaint.
    ''' </summary>
    Private Sub sbXShift_GBA_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbXShift_GBA.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            dsGBA.iXShift = CInt(e.NewValue - IIf(dsGBA.iRWidth < 256, 256, dsGBA.iRWidth))
            Application.DoEvents() : redrawPB("gba")
        End If
    End Sub
    ''' <summary>
    ''' Vertical counterpart, using 192 as the floor. Example: iRHeight 150 and NewValue 192 give
    ''' iYShift 0; iRHeight 250 and NewValue 300 give iYShift 50.
    ''' </summary>
    Private Sub sbYShift_GBA_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbYShift_GBA.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            dsGBA.iYShift = CInt(e.NewValue - IIf(dsGBA.iRHeight < 192, 192, dsGBA.iRHeight))
            Application.DoEvents() : redrawPB("gba")
        End If
    End Sub
    ''' <summary>
    ''' The checkbox state is copied directly into IsDrawMask, and the screen repaints on every
    ''' toggle.
    ''' </summary>
    Private Sub cbMask_GBA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMask_GBA.CheckedChanged
        dsGBA.IsDrawMask = cbMask_GBA.Checked : redrawPB("gba")
    End Sub
    ''' <summary>
    ''' The label's BackColor holds the chosen mask colour, which is then copied to dsGBA. Cancel
    ''' leaves both unchanged.
    ''' </summary>
    Private Sub lblMask_GBA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMask_GBA.Click
        Dim dlgColor As System.Windows.Forms.DialogResult
        dlgColor = ColorDialog.ShowDialog
        If dlgColor = Windows.Forms.DialogResult.OK Then
            lblMask_GBA.BackColor = ColorDialog.Color
            dsGBA.MaskColor = lblMask_GBA.BackColor
            redrawPB("gba")
        End If
    End Sub
    ''' <summary>
    ''' MaskTrans takes the raw scrollbar value, while the label shows 255 minus it. Example:
    ''' NewValue 55 displays "200/255", and NewValue 0 displays "255/255".
    ''' </summary>
    Private Sub sbMaskTrans_GBA_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbMaskTrans_GBA.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            dsGBA.MaskTrans = e.NewValue
            lblMaskTrans_GBA.Text = CStr(255 - e.NewValue) & "/255"
            Application.DoEvents() : redrawPB("gba")
        End If
    End Sub

    ''' <summary>
    ''' The Nothing check lets the handler fire before dsGBA exists without failing. An index of −1
    ''' (no selection) is forced to 0, which raises this event again with a valid index. The index
    ''' is cast straight to ZimG2.SizeMode, so the combo item order must match that enumeration.
    ''' </summary>
    Private Sub cbSizeMGBA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSizeMGBA.SelectedIndexChanged
        If dsGBA IsNot Nothing Then
            If cbSizeMGBA.SelectedIndex < 0 Then : cbSizeMGBA.SelectedIndex = 0 : End If
            dsGBA.ImageSizeMode = CType(cbSizeMGBA.SelectedIndex, ZimG2.SizeMode)
            redrawPB("gba")
        End If
    End Sub
    ''' <summary>
    ''' Stores the chosen background colour on the label and on dsGBA, then repaints.
    ''' </summary>
    Private Sub lblBG_GBA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBG_GBA.Click
        Dim dlgColor As System.Windows.Forms.DialogResult
        dlgColor = ColorDialog.ShowDialog
        If dlgColor = Windows.Forms.DialogResult.OK Then
            lblBG_GBA.BackColor = ColorDialog.Color
            dsGBA.BackgroundColor = lblBG_GBA.BackColor
            redrawPB("gba")
        End If
    End Sub

    ''' <summary>
    ''' The nine GBA alignment buttons set one ZimG2.Alignment value each on dsGBA, in the same
    ''' pattern as the info screen buttons.
    ''' </summary>
    Private Sub btnTopLeft_GBA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopLeft_GBA.Click
        dsGBA.ImageAlignment = ZimG2.Alignment.TopLeft
        redrawPB("gba")
    End Sub
    Private Sub btnTopCenter_GBA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopCenter_GBA.Click
        dsGBA.ImageAlignment = ZimG2.Alignment.TopCenter
        redrawPB("gba")
    End Sub
    Private Sub btnTopRight_GBA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopRight_GBA.Click
        dsGBA.ImageAlignment = ZimG2.Alignment.TopRight
        redrawPB("gba")
    End Sub
    Private Sub btnMidLeft_GBA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMidLeft_GBA.Click
        dsGBA.ImageAlignment = ZimG2.Alignment.MiddleLeft
        redrawPB("gba")
    End Sub
    Private Sub btnMidCenter_GBA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMidCenter_GBA.Click
        dsGBA.ImageAlignment = ZimG2.Alignment.MiddleCenter
        redrawPB("gba")
    End Sub
    Private Sub btnMidRight_GBA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMidRight_GBA.Click
        dsGBA.ImageAlignment = ZimG2.Alignment.MiddleRight
        redrawPB("gba")
    End Sub
    Private Sub btnBottomLeft_GBA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomLeft_GBA.Click
        dsGBA.ImageAlignment = ZimG2.Alignment.BottomLeft
        redrawPB("gba")
    End Sub
    Private Sub btnBottomCenter_GBA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomCenter_GBA.Click
        dsGBA.ImageAlignment = ZimG2.Alignment.BottomCenter
        redrawPB("gba")
    End Sub
    Private Sub btnBottomRight_GBA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomRight_GBA.Click
        dsGBA.ImageAlignment = ZimG2.Alignment.BottomRight
        redrawPB("gba")
    End Sub

#End Region

#Region "Load Image Control"

    ''' <summary>
    ''' Every image button resets Filter and DefaultExt because the dialog is shared with project
    ''' loading. ShowDialog(Me) makes the main form the dialog's owner.
    ''' </summary>
    Private Sub btnLoadImg_GBA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadImg_GBA.Click
        OpenFileDialog.Filter = sFileFilter : OpenFileDialog.DefaultExt = ""
        Dim dlgLoadImg As System.Windows.Forms.DialogResult
        dlgLoadImg = OpenFileDialog.ShowDialog(Me)
        If dlgLoadImg = Windows.Forms.DialogResult.OK Then
            loadImgToPB("GBA", OpenFileDialog.FileName)
            redrawPB("GBA")
        End If
    End Sub
    ''' <summary>
    ''' After the logo loads, a checked cbLink_Logo copies dsLogo's settings onto dsIcon through
    ''' copyDSSettings, so the icon screen follows the logo without a second file pick.
    ''' </summary>
    Private Sub btnLoadImg_Logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadImg_Logo.Click
        OpenFileDialog.Filter = sFileFilter : OpenFileDialog.DefaultExt = ""
        Dim dlgLoadImg As System.Windows.Forms.DialogResult
        dlgLoadImg = OpenFileDialog.ShowDialog(Me)
        If dlgLoadImg = Windows.Forms.DialogResult.OK Then
            loadImgToPB("LOGO", OpenFileDialog.FileName) : redrawPB("LOGO")
            If cbLink_Logo.Checked Then
                copyDSSettings(dsLogo, dsIcon, True)
                redrawPB("icon")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads into the icon screen only. No link copy is done in this direction.
    ''' </summary>
    Private Sub btnLoadImg_Icon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadImg_Icon.Click
        OpenFileDialog.Filter = sFileFilter : OpenFileDialog.DefaultExt = ""
        Dim dlgLoadImg As System.Windows.Forms.DialogResult
        dlgLoadImg = OpenFileDialog.ShowDialog(Me)
        If dlgLoadImg = Windows.Forms.DialogResult.OK Then
            loadImgToPB("ICON", OpenFileDialog.FileName) : redrawPB("ICON")
        End If
    End Sub
    ''' <summary>
    ''' After the file screen loads, a checked cbLink_File copies dsFile's settings onto dsInfo and
    ''' repaints the info screen.
    ''' </summary>
    Private Sub btnLoadImg_File_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadImg_File.Click
        OpenFileDialog.Filter = sFileFilter : OpenFileDialog.DefaultExt = ""
        Dim dlgLoadImg As System.Windows.Forms.DialogResult
        dlgLoadImg = OpenFileDialog.ShowDialog(Me)
        If dlgLoadImg = Windows.Forms.DialogResult.OK Then
            loadImgToPB("FILE", OpenFileDialog.FileName) : redrawPB("FILE")
            If cbLink_File.Checked Then
                copyDSSettings(dsFile, dsInfo, True)
                redrawPB("info")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads into the info screen only, with no copy back to the file screen.
    ''' </summary>
    Private Sub btnLoadImg_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadImg_Info.Click
        OpenFileDialog.Filter = sFileFilter : OpenFileDialog.DefaultExt = ""
        Dim dlgLoadImg As System.Windows.Forms.DialogResult
        dlgLoadImg = OpenFileDialog.ShowDialog(Me)
        If dlgLoadImg = Windows.Forms.DialogResult.OK Then
            loadImgToPB("INFO", OpenFileDialog.FileName) : redrawPB("INFO")
        End If
    End Sub

    ''' <summary>
    ''' Loads into icon slot ICO01 and repaints the GAME icon. The slot and redraw key pairs match
    ''' those used by the drag-drop routing.
    ''' </summary>
    Private Sub btnLoadImg_Ico01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadImg_Ico01.Click
        OpenFileDialog.Filter = sFileFilter : OpenFileDialog.DefaultExt = ""
        Dim dlgLoadImg As System.Windows.Forms.DialogResult
        dlgLoadImg = OpenFileDialog.ShowDialog(Me)
        If dlgLoadImg = Windows.Forms.DialogResult.OK Then
            loadImgToIco("ICO01", OpenFileDialog.FileName) : redrawIco("GAME")
        End If
    End Sub
    ''' <summary>
    ''' Loads into slot ICO02 and repaints the MEDIA icon.
    ''' </summary>
    Private Sub btnLoadImg_Ico02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadImg_Ico02.Click
        OpenFileDialog.Filter = sFileFilter : OpenFileDialog.DefaultExt = ""
        Dim dlgLoadImg As System.Windows.Forms.DialogResult
        dlgLoadImg = OpenFileDialog.ShowDialog(Me)
        If dlgLoadImg = Windows.Forms.DialogResult.OK Then
            loadImgToIco("ICO02", OpenFileDialog.FileName) : redrawIco("MEDIA")
        End If
    End Sub
    ''' <summary>
    ''' Loads into slot ICO03 and repaints the SLOT2 icon.
    ''' </summary>
    Private Sub btnLoadImg_Ico03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadImg_Ico03.Click
        OpenFileDialog.Filter = sFileFilter : OpenFileDialog.DefaultExt = ""
        Dim dlgLoadImg As System.Windows.Forms.DialogResult
        dlgLoadImg = OpenFileDialog.ShowDialog(Me)
        If dlgLoadImg = Windows.Forms.DialogResult.OK Then
            loadImgToIco("ICO03", OpenFileDialog.FileName) : redrawIco("SLOT2")
        End If
    End Sub

#End Region

#Region "Special Code"

    ''' <summary>
    ''' Acts only when the two link boxes disagree; if both are already checked or both unchecked,
    ''' nothing happens. Linking copies the logo settings to the icon, checks and locks cbLink_Icon,
    ''' disables the icon's own controls and mirrors the logo path. Unlinking unchecks cbLink_Icon
    ''' and re-enables those controls along with GroupBox11.
    ''' </summary>
    Private Sub cbLink_Logo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLink_Logo.CheckedChanged
        If cbLink_Logo.Checked = True And cbLink_Icon.Checked = False Then
            copyDSSettings(dsLogo, dsIcon, True)
            redrawPB("icon")
            gpImg_Icon.Enabled = False
            cbLink_Icon.Checked = True : cbLink_Icon.Enabled = False : Me.GroupBox10.Enabled = False
            cbSizeMIcon.Enabled = False : lblBG_Icon.Enabled = False
            sbXShift_Icon.Enabled = False : sbYShift_Icon.Enabled = False
            tBarIcon.Enabled = False
            ' Copies only the displayed path text. The icon image itself came from copyDSSettings
            ' above.
            txtImgPath_Icon.Text = txtImgPath_Logo.Text
        ElseIf cbLink_Logo.Checked = False And cbLink_Icon.Checked = True Then
            cbLink_Icon.Checked = False : cbLink_Icon.Enabled = True : Me.GroupBox10.Enabled = True
            cbSizeMIcon.Enabled = True : lblBG_Icon.Enabled = True
            sbXShift_Icon.Enabled = True : sbYShift_Icon.Enabled = True
            tBarIcon.Enabled = True : gpImg_Icon.Enabled = True
            GroupBox11.Enabled = True
        End If
    End Sub
#End Region

End Class
