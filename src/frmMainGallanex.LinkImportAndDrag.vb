' Form code that links the Info screen to the File screen, imports a theme folder, and lets the
' user drag screens inside five edit boxes. MouseDown selects the pressed box's screen into moZDS
' and records the press point together with that screen's shifts and scale. MouseMove then moves
' or scales the screen relative to those starting values, choosing between the two by bShift,
' which PreviewKeyDown sets. MouseUp turns QuickDraw off and redraws once. The handlers share the
' form fields moZDS, moPB, mousePt, pboxDragX/Y, pboxDragScale, pboxMouseDwn and bShift.
Partial Public Class frmMainGallanex
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pointer offset from the press point in pixels, recomputed on every move during a drag.
    ''' </summary>
    Private pboxDragOffsetX As Integer
    Private pboxDragOffsetY As Integer

    Private Sub cbLink_File_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLink_File.CheckedChanged
        ' Linking copies File's settings into dsInfo and redraws Info. It then checks and disables
        ' Info's own link box and disables Info's editing controls, so Info can't be changed on
        ' its own while linked.
        If cbLink_File.Checked And Not cbLink_Info.Checked Then
            copyDSSettings(dsFile, dsInfo, True)
            redrawPB("info")
            gpImg_Info.Enabled = False
            cbLink_Info.Checked = True
            cbLink_Info.Enabled = False
            GroupBox13.Enabled = False
            cbSizeMInfo.Enabled = False
            lblBG_Info.Enabled = False
            sbXShift_Info.Enabled = False
            sbYShift_Info.Enabled = False
            tBarInfo.Enabled = False
            ' Info's path box shows File's path while the two are linked.
            txtImgPath_Info.Text = txtImgPath_File.Text
        ElseIf Not cbLink_File.Checked And cbLink_Info.Checked Then
            ' Unlinking File also unlinks Info and re-enables Info's editing controls and its
            ' link box. Info keeps the settings copied from File.
            cbLink_Info.Checked = False
            cbLink_Info.Enabled = True
            GroupBox13.Enabled = True
            cbSizeMInfo.Enabled = True
            lblBG_Info.Enabled = True
            sbXShift_Info.Enabled = True
            sbYShift_Info.Enabled = True
            tBarInfo.Enabled = True
            gpImg_Info.Enabled = True
            GroupBox13.Enabled = True
        End If
    End Sub

    Private Sub btnImport_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Dim result As DialogResult

        ' Both dialogs pick their text by the saved language setting, and anything other than
        ' zh-HK gets English.
        If My.Settings.SettingLanguage = "zh-HK" Then
            'Traditional Chinese version
            result = MessageBox.Show("這樣會重設所有項目，要繼續執行?", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Else
            result = MessageBox.Show("Reset all settings?", "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        End If


        If result = Windows.Forms.DialogResult.Yes Then

            ' Description that displays above the dialog box control.
            If My.Settings.SettingLanguage = "zh-HK" Then
                'Traditional Chinese version
                FolderDialog.Description = "選擇存有主題的資料夾"
            Else
                FolderDialog.Description = "Please select a folder having R4DS theme"
            End If

            ' result is reused for the folder dialog. Only OK resets and imports, so cancelling
            ' changes nothing after the reset was confirmed.
            result = FolderDialog.ShowDialog()

            If result = System.Windows.Forms.DialogResult.OK Then
                Dim folderName As String
                folderName = FolderDialog.SelectedPath

                ' Order matters: everything is cleared first, then settings are read from the
                ' folder's INI, then its bitmaps.
                clearAll()
                Call importINI(folderName)
                Call importBMP(folderName)
                If My.Settings.SettingLanguage = "zh-HK" Then
                    'Traditional Chinese version
                    MessageBox.Show("讀取完成.", "Import", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Import complete.", "Import", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    Private Sub pbFileV_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbLogoV.MouseMove, pbIconV.MouseMove, pbFileV.MouseMove, pbInfoV.MouseMove, pbGBAV.MouseMove
        ' moPB names the box under the pointer for redrawPB and is updated on every move, even
        ' with no button pressed.
        If sender Is pbLogoV Then
            moPB = "LOGO"
        ElseIf sender Is pbIconV Then
            moPB = "ICON"
        ElseIf sender Is pbFileV Then
            moPB = "FILE"
        ElseIf sender Is pbInfoV Then
            moPB = "INFO"
        ElseIf sender Is pbGBAV Then
            moPB = "GBA"
        End If

        ' The cursor shows the mode: a vertical-resize cursor while bShift is set (scaling), a
        ' four-way cursor otherwise (moving).
        If bShift = True Then
            Me.Cursor = Cursors.SizeNS
        Else
            Me.Cursor = Cursors.SizeAll
        End If

        If pboxMouseDwn = True And e.Button = Windows.Forms.MouseButtons.Left Then
            ' Offsets are measured from the press point, not from the previous move, so each move
            ' sets start value plus total drag. Example: press at (50, 40) with iXShift 10,
            ' pointer now at (62, 35), gives offsets (12, -5) and iXShift 22.
            pboxDragOffsetX = e.X - mousePt.X
            pboxDragOffsetY = e.Y - mousePt.Y
            If bShift = True Then
                moZDS.ImageSizeMode = ZimG2.SizeMode.Scale
                ' "/" is floating division, so every 10 px of vertical drag changes scale by 1.
                ' Example: start 1.0, drag up 5 px gives pboxDragOffsetY = -5 and scale 1.5.
                ' Dragging down 10 px gives 0.
                moZDS.Scale = pboxDragScale - pboxDragOffsetY / 10
                redrawPB(moPB)
            Else
                ' Moving sets alignment to Custom before writing the shifts, just as scaling sets
                ' the size mode to Scale.
                moZDS.ImageAlignment = ZimG2.Alignment.Custom
                moZDS.iXShift = pboxDragX + pboxDragOffsetX
                moZDS.iYShift = pboxDragY + pboxDragOffsetY
                redrawPB(moPB)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts a drag in any of the five edit boxes: the pressed box's screen becomes moZDS, and the
    ''' press point with the screen's shifts and scale are kept for pbFileV_MouseMove to measure
    ''' from.
    ''' </summary>
    Private Sub pbFileV_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbLogoV.MouseDown, pbIconV.MouseDown, pbFileV.MouseDown, pbInfoV.MouseDown, pbGBAV.MouseDown
        If sender Is pbLogoV Then
            moZDS = dsLogo
        ElseIf sender Is pbIconV Then
            moZDS = dsIcon
        ElseIf sender Is pbFileV Then
            moZDS = dsFile
        ElseIf sender Is pbInfoV Then
            moZDS = dsInfo
        Else
            moZDS = dsGBA
        End If
        ' QuickDraw stays on for as long as the button is held. MouseUp turns it off and redraws
        ' at normal quality.
        moZDS.QuickDraw = True
        mousePt = e.Location
        pboxDragX = moZDS.iXShift
        pboxDragY = moZDS.iYShift
        pboxDragScale = moZDS.Scale
        pboxMouseDwn = True
    End Sub

    Private Sub pbFileV_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbLogoV.MouseLeave, pbIconV.MouseLeave, pbFileV.MouseLeave, pbInfoV.MouseLeave, pbGBAV.MouseLeave
        ' During a drag the cursor is kept when the pointer leaves the box, and restored to the
        ' arrow only when no drag is running.
        If pboxMouseDwn = False Then
            Me.Cursor = Cursors.Arrow
        End If
    End Sub

    Private Sub pbFileV_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbLogoV.MouseUp, pbIconV.MouseUp, pbFileV.MouseUp, pbInfoV.MouseUp, pbGBAV.MouseUp
        ' Only a release that follows a press in one of these boxes ends a drag and redraws.
        If pboxMouseDwn Then
            moZDS.QuickDraw = False
            redrawPB(moPB)
            pboxMouseDwn = False
        End If
    End Sub

    Private Sub pbFileV_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles pbLogoV.PreviewKeyDown, pbIconV.PreviewKeyDown, pbFileV.PreviewKeyDown, pbInfoV.PreviewKeyDown, pbGBAV.PreviewKeyDown
        ' bShift is set only when a key is previewed with Shift held, and MouseMove reads it to
        ' choose scaling.
        If e.Shift Then
            bShift = True
        End If
    End Sub

    Private Sub lblScaleInfo_Logo_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblScaleInfo_Logo.DoubleClick
        ' Double-clicking this label shows the link check boxes for Logo and File.
        cbLink_Logo.Visible = True
        cbLink_File.Visible = True
    End Sub

    Private Sub txtLinkValue_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLinkValue.KeyDown
    End Sub

    Private Sub link_pay_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_pay.LinkClicked
        System.Diagnostics.Process.Start("http://themetools.example/support/donate.htm")
    End Sub

End Class
