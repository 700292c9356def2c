' Event handlers for the main window of an editor for themes built from screen images and icons.
' Most handlers copy a control's value into one of the per-screen objects dsFile, dsInfo, dsIcon
' and dsLogo, then call redrawPB or redrawIco with a string key to repaint the matching preview.
' The window-level handlers do four jobs: confirm closing, save export options to My.Settings and
' restore them, and hand a folder path to the export and import routines. The constructor applies
' the language stored in My.Settings.SettingLanguage before InitializeComponent. Every message box
' compares that same setting with "zh-HK" to choose Chinese or English text. KeyDown and KeyUp
' maintain the bCtrl and bShift flags.
Imports System.IO
Imports R4TC.ZimG2

Partial Public Class frmMainGallanex
    Inherits System.Windows.Forms.Form

    'History --------------------------------------------------------------------------
    '     Created:   21/06/12
    '     Modified:  2013(v0.8.1.1)

    'Local Variable-------------------------------------------------------------------

    ''' <summary>
    ''' To indicate whether the mouse is pressed
    ''' </summary>
    ''' <remarks></remarks>
    Private pboxMouseDwn As Boolean = False

    '---------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------


#Region "Form Control"
    ''' <summary>
    ''' The selected index is stored directly as iconSlot2's ImageSizeMode, so the list's item order
    ''' must match the size-mode values. A negative index (nothing selected) is forced to 0. That
    ''' assignment raises SelectedIndexChanged again, so the handler re-enters with index 0, applies
    ''' it and redraws, and then the outer call redraws a second time. The reset needs the list to
    ''' hold at least one item.
    ''' </summary>
    Private Sub cbSizeMIco03_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSizeMIco03.SelectedIndexChanged
        If cbSizeMIco03.SelectedIndex < 0 Then
            cbSizeMIco03.SelectedIndex = 0
        End If

        dsIcon.iconSlot2.ImageSizeMode = cbSizeMIco03.SelectedIndex
        redrawIco("slot2")
    End Sub

    ''' <summary>
    ''' Same effect as btnMiddleCenter_Ico03_Click; it has no Handles clause, so it runs only when
    ''' attached with AddHandler.
    ''' </summary>
    Private Sub btnCenter_Ico03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dsIcon.iconSlot2.ImageAlignment = Alignment.MiddleCenter
        redrawIco("slot2")
    End Sub

    ''' <summary>
    ''' The four picture boxes act as tab switches. SelectTab finds the page by its Name, so these
    ''' strings must follow any rename of the tab pages.
    ''' </summary>
    Private Sub pbFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbFile.Click
        TabControl1.SelectTab("tbFileScreen")
    End Sub

    Private Sub pbInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbInfo.Click
        TabControl1.SelectTab("tbInfoScreen")
    End Sub

    Private Sub pbLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbLogo.Click
        TabControl1.SelectTab("tbLogoScreen")
    End Sub

    Private Sub pbIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbIcon.Click
        TabControl1.SelectTab("tbIconScreen")
    End Sub

    ''' <summary>
    ''' Any SettingLanguage value other than "zh-HK" gets the English prompt. Answering No only sets
    ''' e.Cancel and the method carries on, so the options below are written to My.Settings whether
    ''' the window closes or stays open.
    ''' </summary>
    Private Sub frmMainGallanex_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Save settings
        Dim result As DialogResult

        If My.Settings.SettingLanguage = "zh-HK" Then
            result = MessageBox.Show("你確定要離開嗎?", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Else
            result = MessageBox.Show("Are you sure you want to exit the programme?", "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        End If
        If result = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If

        ' Empty or non-numeric text leaves the stored value as it was, so the export options below
        ' are still stored. A decimal such as 2.5 is rounded to even, giving 2.
        If IsNumeric(txtLinkValue.Text) Then My.Settings.LinkValue = CInt(txtLinkValue.Text)

        ' Each export checkbox is copied as is; Load reads the same four settings back into the
        ' same checkboxes.
        My.Settings.ExportBMP = cbExptBMP.Checked
        My.Settings.ExportGBA = cbExptGBA.Checked
        My.Settings.ExportINI = cbExptINI.Checked
        My.Settings.ExportPreview = cbExptPreview.Checked
        ' IIf evaluates both branches and returns Object, which is converted on assignment. 0
        ' means the first preview style and 1 the second, matching Load, where 0 checks
        ' rbPrevStyle1 and any other value checks rbPrevStyle2.
        My.Settings.ExportPreviewStyle = IIf(rbPrevStyle1.Checked, 0, 1)

        'With cbExportBit dropdown list, the last item "8 bit," is for [FileOptions]TransparentMode=8, which is not included for breaking the settings scheme
        My.Settings.ExportColorDepth = cbExportBit.SelectedIndex
    End Sub

    ''' <summary>
    ''' KeyDown only ever raises the modifier flags; they return to False solely in KeyUp.
    ''' </summary>
    Private Sub frmMainGallanex_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If (e.Control) Then
            bCtrl = True
        End If
        If (e.Shift) Then
            bShift = True
        End If
    End Sub

    ''' <summary>
    ''' Releasing any key clears both flags, not just Ctrl or Shift. For example, holding Ctrl and
    ''' releasing another key sets bCtrl to False while Ctrl is still down, until the next KeyDown
    ''' sets it again. The cursor is also reset here, so a cursor change made while a modifier was
    ''' held ends on release.
    ''' </summary>
    Private Sub frmMainGallanex_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        bCtrl = False
        bShift = False
        Me.Cursor = Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds the start state in a fixed order: enable dropping on the ten picture boxes, reset the
    ''' editor through clearAll, then restore the saved export options. Because the restore comes
    ''' last, the saved values override whatever clearAll puts in those controls.
    ''' </summary>
    Private Sub frmMainGallanex_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set drag drop
        pbLogo.AllowDrop = True
        ' PictureBox does not offer AllowDrop in the designer's property grid, so both the main
        ' and the V picture boxes are made drop targets in code.
        pbIcon.AllowDrop = True
        pbFile.AllowDrop = True
        pbInfo.AllowDrop = True
        pbGBA.AllowDrop = True

        pbLogoV.AllowDrop = True
        pbIconV.AllowDrop = True
        pbFileV.AllowDrop = True
        pbInfoV.AllowDrop = True
        pbGBAV.AllowDrop = True

        'Clear all
        clearAll()

        'If Windows
        If My.Computer.Info.OSFullName.IndexOf("Windows") > 0 Then
            'My Settings
            cbExptBMP.Checked = My.Settings.ExportBMP
            ' This block runs only when OSFullName contains "Windows" after its first character.
            ' For example, "Microsoft Windows ..." gives index 10, which is above 0. A name
            ' without the word gives -1, and the controls keep the state clearAll left.
            cbExptGBA.Checked = My.Settings.ExportGBA
            cbExptINI.Checked = My.Settings.ExportINI
            cbExptPreview.Checked = My.Settings.ExportPreview

            ' A stored 0 selects style 1 and every other value selects style 2. Both radio buttons
            ' are set explicitly so neither keeps its state from clearAll.
            If My.Settings.ExportPreviewStyle = 0 Then
                rbPrevStyle1.Checked = True
                rbPrevStyle2.Checked = False
            Else
                rbPrevStyle1.Checked = False
                rbPrevStyle2.Checked = True
            End If

            ' An out-of-range stored depth falls back to the first item. With MaxDropDownItems at
            ' 4, a stored 4 selects index 0 and a stored 3 selects index 3.
            If My.Settings.ExportColorDepth >= cbExportBit.MaxDropDownItems Then
                cbExportBit.SelectedIndex = 0
            Else
                cbExportBit.SelectedIndex = My.Settings.ExportColorDepth
            End If

        End If
    End Sub

    ''' <summary>
    ''' clearAll runs only after a Yes; No leaves every setting untouched.
    ''' </summary>
    Private Sub btnNewTheme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewTheme.Click
        Dim result As DialogResult
        If My.Settings.SettingLanguage = "zh-HK" Then
            result = MessageBox.Show("重設所有項目?", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Else
            result = MessageBox.Show("Reset all settings?", "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        End If
        If result = Windows.Forms.DialogResult.Yes Then
            clearAll()
        End If
    End Sub

    ''' <summary>
    ''' The path is trimmed only for the emptiness test; the untrimmed text goes to every export
    ''' routine. Exports run in the order BMP, INI, preview, each only when its checkbox is ticked.
    ''' cbExptGBA is not consulted here.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        If txtExportPath.Text.Trim().Length > 0 Then
            If cbExptBMP.Checked Then
                exportBMP(txtExportPath.Text)
            End If

            If cbExptINI.Checked Then
                exportINI(txtExportPath.Text)
            End If

            If cbExptPreview.Checked Then
                exportPreview(txtExportPath.Text)
            End If

            ' The completion message appears even when no export checkbox is ticked and nothing
            ' was written.
            If My.Settings.SettingLanguage = "zh-HK" Then
                MessageBox.Show("儲存完成", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Export completed.", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            ' A blank or whitespace-only path such as "   " trims to length 0 and lands here;
            ' focus moves to the path box so a location can be typed.
            If My.Settings.SettingLanguage = "zh-HK" Then
                MessageBox.Show("請選擇儲存路徑!", "Export", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                MessageBox.Show("Please select an export location first!", "Export", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            txtExportPath.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only when attached with AddHandler. After a Yes, a folder
    ''' is chosen and importINI reads from it before importBMP. Declining the first prompt or
    ''' cancelling the folder dialog leaves the editor unchanged.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Reset all settings
        Dim result As DialogResult
        If My.Settings.SettingLanguage = "zh-HK" Then
            result = MessageBox.Show("這樣會重設所有項目，要繼續執行?", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Else
            result = MessageBox.Show("Reset all settings?", "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        End If
        If result = Windows.Forms.DialogResult.Yes Then
            If My.Settings.SettingLanguage = "zh-HK" Then
                FolderDialog.Description = "選擇存有主題的資料夾"
            Else
                FolderDialog.Description = "Please select a folder having R4DS theme"
            End If
            ' The same result variable is reused, so from here it holds OK or Cancel rather than
            ' the earlier Yes.
            result = FolderDialog.ShowDialog()
            ' Only OK proceeds; Cancel skips both imports and the completion message.
            If result = Windows.Forms.DialogResult.OK Then
                Dim path As String
                path = FolderDialog.SelectedPath

                importINI(path)
                importBMP(path)

                If My.Settings.SettingLanguage = "zh-HK" Then
                    MessageBox.Show("讀取完成.", "Import", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Import complete.", "Import", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End If
        End If

    End Sub

#End Region


    'Constructor----------------------------------------------------------------------

    Public Sub New()

        'Set language
        Dim cultureName As String

        ' The culture is applied before InitializeComponent so the form's localized resources load
        ' in the saved language.
        cultureName = My.Settings.SettingLanguage

        ' ChangeCulture and ChangeUICulture throw on a name that is not a valid culture. The
        ' exception is swallowed so the form is still built in the current culture.
        Try
            My.Application.ChangeCulture(cultureName)
            My.Application.ChangeUICulture(cultureName)
        Catch ex As Exception
            'System.Exception: Specified culture has no corresponding DefaultNamespace Message. Parameter name: value
        End Try

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

#Region "Language Changing"
    ''' <summary>
    ''' Switches the running culture and stores "en-US" for the constructor to apply at the next
    ''' start. Controls already built keep their current text, hence the restart prompt, which is in
    ''' English whichever language was chosen.
    ''' </summary>
    Private Sub mnuEng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEng.Click
        My.Application.ChangeUICulture("en-US")
        My.Application.ChangeCulture("en-US")
        My.Settings.SettingLanguage = "en-US"
        MessageBox.Show("Please restart the programme.", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Same as mnuEng_Click with "zh-HK", the value every message box in this class tests for
    ''' Chinese text.
    ''' </summary>
    Private Sub mnuTChi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTChi.Click
        My.Application.ChangeUICulture("zh-HK")
        My.Application.ChangeCulture("zh-HK")
        My.Settings.SettingLanguage = "zh-HK"
        MessageBox.Show("Please restart the programme.", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
#End Region

    ''' <summary>
    ''' This handler and the three that follow have no Handles clause. Each one centres its screen's
    ''' image and repaints that preview with the matching key.
    ''' </summary>
    Private Sub btnCenter_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dsInfo.ImageAlignment = Alignment.MiddleCenter
        redrawPB("info")
    End Sub

    Private Sub btnCenter_File_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dsFile.ImageAlignment = Alignment.MiddleCenter
        redrawPB("file")
    End Sub

    Private Sub btnCenter_Icon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dsIcon.ImageAlignment = Alignment.MiddleCenter
        redrawPB("icon")
    End Sub

    Private Sub btnCenter_Logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dsLogo.ImageAlignment = Alignment.MiddleCenter
        redrawPB("logo")
    End Sub

    ''' <summary>
    ''' The flag is copied to dsFile and the file preview is redrawn at once, so toggling the
    ''' checkbox shows or hides the mask immediately.
    ''' </summary>
    Private Sub cbMask_File_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMask_File.CheckedChanged
        dsFile.IsDrawMask = cbMask_File.Checked
        redrawPB("file")
    End Sub

    ''' <summary>
    ''' Only EndScroll is acted on, so a drag causes one redraw when the thumb is released instead
    ''' of one per step. The bar value goes into MaskTrans unchanged, while the label shows its
    ''' complement: NewValue 55 gives "200/255" and NewValue 0 gives "255/255".
    ''' </summary>
    Private Sub sbMaskTrans_File_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbMaskTrans_File.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            dsFile.MaskTrans = e.NewValue

            lblMaskTrans_File.Text = (255 - e.NewValue) & "/255"
            ' DoEvents lets the label repaint with its new text before the slower preview redraw
            ' runs.
            Application.DoEvents()
            redrawPB("file")
        End If
    End Sub

    ''' <summary>
    ''' The label doubles as the colour swatch: its BackColor takes the picked colour and is then
    ''' copied to dsFile.MaskColor. Cancelling keeps both the swatch and the mask colour. All four
    ''' screens share one ColorDialog, so it opens on the last colour picked on any of them.
    ''' </summary>
    Private Sub lblMask_File_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMask_File.Click
        Dim result As DialogResult

        result = ColorDialog.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            lblMask_File.BackColor = ColorDialog.Color
            dsFile.MaskColor = lblMask_File.BackColor
            redrawPB("file")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the file mask checkbox, applied to dsInfo and the "info" preview.
    ''' </summary>
    Private Sub cbMask_Info_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMask_Info.CheckedChanged
        dsInfo.IsDrawMask = cbMask_Info.Checked
        redrawPB("info")
    End Sub

    ''' <summary>
    ''' As lblMask_File_Click, with lblMask_Info as the swatch for dsInfo.MaskColor.
    ''' </summary>
    Private Sub lblMask_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMask_Info.Click
        Dim result As DialogResult

        result = ColorDialog.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            lblMask_Info.BackColor = ColorDialog.Color
            dsInfo.MaskColor = lblMask_Info.BackColor
            redrawPB("info")
        End If
    End Sub

    ''' <summary>
    ''' As sbMaskTrans_File_Scroll: only the released position is stored, and the label shows 255
    ''' minus it.
    ''' </summary>
    Private Sub sbMaskTrans_Info_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbMaskTrans_Info.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            dsInfo.MaskTrans = e.NewValue

            lblMaskTrans_Info.Text = (255 - e.NewValue) & "/255"
            Application.DoEvents()
            redrawPB("info")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the file mask checkbox, for dsIcon and the "icon" preview.
    ''' </summary>
    Private Sub cbMask_Icon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMask_Icon.CheckedChanged
        dsIcon.IsDrawMask = cbMask_Icon.Checked
        redrawPB("icon")
    End Sub

    Private Sub lblMask_Icon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMask_Icon.Click
        Dim result As DialogResult

        result = ColorDialog.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            lblMask_Icon.BackColor = ColorDialog.Color
            dsIcon.MaskColor = lblMask_Icon.BackColor
            redrawPB("icon")
        End If
    End Sub

    ''' <summary>
    ''' As sbMaskTrans_File_Scroll, for dsIcon; the redraw waits for EndScroll.
    ''' </summary>
    Private Sub sbMaskTrans_Icon_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbMaskTrans_Icon.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            dsIcon.MaskTrans = e.NewValue

            lblMaskTrans_Icon.Text = (255 - e.NewValue) & "/255"
            Application.DoEvents()
            redrawPB("icon")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the file mask checkbox, for dsLogo and the "logo" preview.
    ''' </summary>
    Private Sub cbMask_Logo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMask_Logo.CheckedChanged
        dsLogo.IsDrawMask = cbMask_Logo.Checked
        redrawPB("logo")
    End Sub

    Private Sub lblMask_Logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMask_Logo.Click
        Dim result As DialogResult

        result = ColorDialog.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            lblMask_Logo.BackColor = ColorDialog.Color
            dsLogo.MaskColor = lblMask_Logo.BackColor
            redrawPB("logo")
        End If
    End Sub

    ''' <summary>
    ''' As sbMaskTrans_File_Scroll, for dsLogo; the label shows 255 minus the released value.
    ''' </summary>
    Private Sub sbMaskTrans_Logo_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbMaskTrans_Logo.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            dsLogo.MaskTrans = e.NewValue

            lblMaskTrans_Logo.Text = (255 - e.NewValue) & "/255"
            Application.DoEvents()
            redrawPB("logo")
        End If
    End Sub

#Region "rbTopLeft/Center/..."
    ''' <summary>
    ''' Each of the 27 grid buttons in this region sets one icon part's ImageAlignment and repaints
    ''' it through redrawIco. Ico01 maps to iconGame and key "game", Ico02 to iconMedia and "media",
    ''' and Ico03 to iconSlot2 and "slot2".
    ''' </summary>
    Private Sub btnTopLeft_Ico01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopLeft_Ico01.Click
        dsIcon.iconGame.ImageAlignment = Alignment.TopLeft
        redrawIco("game")
    End Sub
    Private Sub btnTopCenter_Ico01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopCenter_Ico01.Click
        dsIcon.iconGame.ImageAlignment = Alignment.TopCenter
        redrawIco("game")
    End Sub
    Private Sub btnTopRight_Ico01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopRight_Ico01.Click
        dsIcon.iconGame.ImageAlignment = Alignment.TopRight
        redrawIco("game")
    End Sub
    Private Sub btnMidLeft_Ico01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMidLeft_Ico01.Click
        dsIcon.iconGame.ImageAlignment = Alignment.MiddleLeft
        redrawIco("game")
    End Sub
    Private Sub btnMidCenter_Ico01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMidCenter_Ico01.Click
        dsIcon.iconGame.ImageAlignment = Alignment.MiddleCenter
        redrawIco("game")
    End Sub
    Private Sub btnMidRight_Ico01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMidRight_Ico01.Click
        dsIcon.iconGame.ImageAlignment = Alignment.MiddleRight
        redrawIco("game")
    End Sub
    Private Sub btnBottomLeft_Ico01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomLeft_Ico01.Click
        dsIcon.iconGame.ImageAlignment = Alignment.BottomLeft
        redrawIco("game")
    End Sub
    Private Sub btnBottomCenter_Ico01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomCenter_Ico01.Click
        dsIcon.iconGame.ImageAlignment = Alignment.BottomCenter
        redrawIco("game")
    End Sub
    Private Sub btnBottomRight_Ico01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomRight_Ico01.Click
        dsIcon.iconGame.ImageAlignment = Alignment.BottomRight
        redrawIco("game")
    End Sub
    ''' <summary>
    ''' The Ico02 and Ico03 buttons are named Middle where Ico01 uses Mid; the crop handlers below
    ''' enable and disable them by these exact names.
    ''' </summary>
    Private Sub btnTopLeft_Ico02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopLeft_Ico02.Click
        dsIcon.iconMedia.ImageAlignment = Alignment.TopLeft
        redrawIco("media")
    End Sub
    Private Sub btnTopCenter_Ico02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopCenter_Ico02.Click
        dsIcon.iconMedia.ImageAlignment = Alignment.TopCenter
        redrawIco("media")
    End Sub
    Private Sub btnTopRight_Ico02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopRight_Ico02.Click
        dsIcon.iconMedia.ImageAlignment = Alignment.TopRight
        redrawIco("media")
    End Sub
    Private Sub btnMiddleLeft_Ico02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMiddleLeft_Ico02.Click
        dsIcon.iconMedia.ImageAlignment = Alignment.MiddleLeft
        redrawIco("media")
    End Sub
    Private Sub btnMiddleCenter_Ico02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMiddleCenter_Ico02.Click
        dsIcon.iconMedia.ImageAlignment = Alignment.MiddleCenter
        redrawIco("media")
    End Sub
    Private Sub btnMiddleRight_Ico02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMiddleRight_Ico02.Click
        dsIcon.iconMedia.ImageAlignment = Alignment.MiddleRight
        redrawIco("media")
    End Sub
    Private Sub btnBottomLeft_Ico02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomLeft_Ico02.Click
        dsIcon.iconMedia.ImageAlignment = Alignment.BottomLeft
        redrawIco("media")
    End Sub
    Private Sub btnBottomCenter_Ico02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomCenter_Ico02.Click
        dsIcon.iconMedia.ImageAlignment = Alignment.BottomCenter
        redrawIco("media")
    End Sub
    Private Sub btnBottomRight_Ico02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomRight_Ico02.Click
        dsIcon.iconMedia.ImageAlignment = Alignment.BottomRight
        redrawIco("media")
    End Sub
    Private Sub btnTopLeft_Ico03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopLeft_Ico03.Click
        dsIcon.iconSlot2.ImageAlignment = Alignment.TopLeft
        redrawIco("slot2")
    End Sub
    Private Sub btnTopCenter_Ico03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopCenter_Ico03.Click
        dsIcon.iconSlot2.ImageAlignment = Alignment.TopCenter
        redrawIco("slot2")
    End Sub
    Private Sub btnTopRight_Ico03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopRight_Ico03.Click
        dsIcon.iconSlot2.ImageAlignment = Alignment.TopRight
        redrawIco("slot2")
    End Sub
    Private Sub btnMiddleLeft_Ico03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMiddleLeft_Ico03.Click
        dsIcon.iconSlot2.ImageAlignment = Alignment.MiddleLeft
        redrawIco("slot2")
    End Sub
    Private Sub btnMiddleCenter_Ico03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMiddleCenter_Ico03.Click
        dsIcon.iconSlot2.ImageAlignment = Alignment.MiddleCenter
        redrawIco("slot2")
    End Sub
    Private Sub btnMiddleRight_Ico03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMiddleRight_Ico03.Click
        dsIcon.iconSlot2.ImageAlignment = Alignment.MiddleRight
        redrawIco("slot2")
    End Sub
    Private Sub btnBottomLeft_Ico03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomLeft_Ico03.Click
        dsIcon.iconSlot2.ImageAlignment = Alignment.BottomLeft
        redrawIco("slot2")
    End Sub
    Private Sub btnBottomCenter_Ico03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomCenter_Ico03.Click
        dsIcon.iconSlot2.ImageAlignment = Alignment.BottomCenter
        redrawIco("slot2")
    End Sub
    Private Sub btnBottomRight_Ico03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomRight_Ico03.Click
        dsIcon.iconSlot2.ImageAlignment = Alignment.BottomRight
        redrawIco("slot2")
    End Sub
#End Region

    ''' <summary>
    ''' Turning cropping on enables the nine alignment buttons and the size list for the game icon.
    ''' Turning it off first copies the icon's current iXShift and iYShift into
    ''' dsIcon.iconGameXShift and iconGameYShift, then disables those controls. The redraw runs in
    ''' both cases.
    ''' </summary>
    Private Sub cbCrop_Ico01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCrop_Ico01.CheckedChanged
        dsIcon.CropGameIcon = cbCrop_Ico01.Checked
        If dsIcon.CropGameIcon Then
            btnTopLeft_Ico01.Enabled = True
            btnTopCenter_Ico01.Enabled = True
            btnTopRight_Ico01.Enabled = True
            btnMidLeft_Ico01.Enabled = True
            btnMidCenter_Ico01.Enabled = True
            btnMidRight_Ico01.Enabled = True
            btnBottomLeft_Ico01.Enabled = True
            btnBottomCenter_Ico01.Enabled = True
            btnBottomRight_Ico01.Enabled = True
            cbSizeMIco01.Enabled = True
        Else
            ' The copy happens before redrawIco, so the uncropped redraw already sees the shift
            ' values taken from iconGame.
            dsIcon.iconGameXShift = dsIcon.iconGame.iXShift
            dsIcon.iconGameYShift = dsIcon.iconGame.iYShift

            btnTopLeft_Ico01.Enabled = False
            btnTopCenter_Ico01.Enabled = False
            btnTopRight_Ico01.Enabled = False
            btnMidLeft_Ico01.Enabled = False
            btnMidCenter_Ico01.Enabled = False
            btnMidRight_Ico01.Enabled = False
            btnBottomLeft_Ico01.Enabled = False
            btnBottomCenter_Ico01.Enabled = False
            btnBottomRight_Ico01.Enabled = False
            cbSizeMIco01.Enabled = False
        End If
        redrawIco("game")
    End Sub

    ''' <summary>
    ''' Same as cbCrop_Ico01_CheckedChanged for iconMedia, using the Ico02 controls and the "media"
    ''' key.
    ''' </summary>
    Private Sub cbCrop_Ico02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCrop_Ico02.CheckedChanged
        dsIcon.CropMediaIcon = cbCrop_Ico02.Checked
        If dsIcon.CropMediaIcon Then
            btnTopLeft_Ico02.Enabled = True
            btnTopCenter_Ico02.Enabled = True
            btnTopRight_Ico02.Enabled = True
            btnMiddleLeft_Ico02.Enabled = True
            btnMiddleCenter_Ico02.Enabled = True
            btnMiddleRight_Ico02.Enabled = True
            btnBottomLeft_Ico02.Enabled = True
            btnBottomCenter_Ico02.Enabled = True
            btnBottomRight_Ico02.Enabled = True
            cbSizeMIco02.Enabled = True
        Else
            dsIcon.iconMediaXShift = dsIcon.iconMedia.iXShift
            dsIcon.iconMediaYShift = dsIcon.iconMedia.iYShift

            btnTopLeft_Ico02.Enabled = False
            btnTopCenter_Ico02.Enabled = False
            btnTopRight_Ico02.Enabled = False
            btnMiddleLeft_Ico02.Enabled = False
            btnMiddleCenter_Ico02.Enabled = False
            btnMiddleRight_Ico02.Enabled = False
            btnBottomLeft_Ico02.Enabled = False
            btnBottomCenter_Ico02.Enabled = False
            btnBottomRight_Ico02.Enabled = False
            cbSizeMIco02.Enabled = False
        End If
        redrawIco("media")
    End Sub

    ''' <summary>
    ''' Same as cbCrop_Ico01_CheckedChanged for iconSlot2, using the Ico03 controls and the "slot2"
    ''' key.
    ''' </summary>
    Private Sub cbCrop_Ico03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCrop_Ico03.CheckedChanged
        dsIcon.CropSlot2Icon = cbCrop_Ico03.Checked
        If dsIcon.CropSlot2Icon Then
            btnTopLeft_Ico03.Enabled = True
            btnTopCenter_Ico03.Enabled = True
            btnTopRight_Ico03.Enabled = True
            btnMiddleLeft_Ico03.Enabled = True
            btnMiddleCenter_Ico03.Enabled = True
            btnMiddleRight_Ico03.Enabled = True
            btnBottomLeft_Ico03.Enabled = True
            btnBottomCenter_Ico03.Enabled = True
            btnBottomRight_Ico03.Enabled = True
            cbSizeMIco03.Enabled = True
        Else
            dsIcon.iconSlot2XShift = dsIcon.iconSlot2.iXShift
            dsIcon.iconSlot2YShift = dsIcon.iconSlot2.iYShift

            btnTopLeft_Ico03.Enabled = False
            btnTopCenter_Ico03.Enabled = False
            btnTopRight_Ico03.Enabled = False
            btnMiddleLeft_Ico03.Enabled = False
            btnMiddleCenter_Ico03.Enabled = False
            btnMiddleRight_Ico03.Enabled = False
            btnBottomLeft_Ico03.Enabled = False
            btnBottomCenter_Ico03.Enabled = False
            btnBottomRight_Ico03.Enabled = False
            cbSizeMIco03.Enabled = False
        End If
        redrawIco("slot2")
    End Sub


    ''' <summary>
    ''' These nine set the alignment of the whole icon screen's image, which is separate from the
    ''' per-icon alignments above, and repaint it through redrawPB with "icon".
    ''' </summary>
    Private Sub btnTopLeft_Icon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopLeft_Icon.Click
        dsIcon.ImageAlignment = Alignment.TopLeft
        redrawPB("icon")
    End Sub
    Private Sub btnTopCenter_Icon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopCenter_Icon.Click
        dsIcon.ImageAlignment = Alignment.TopCenter
        redrawPB("icon")
    End Sub
    Private Sub btnTopRight_Icon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopRight_Icon.Click
        dsIcon.ImageAlignment = Alignment.TopRight
        redrawPB("icon")
    End Sub
    Private Sub btnMidLeft_Icon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMidLeft_Icon.Click
        dsIcon.ImageAlignment = Alignment.MiddleLeft
        redrawPB("icon")
    End Sub
    Private Sub btnMidCenter_Icon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMidCenter_Icon.Click
        dsIcon.ImageAlignment = Alignment.MiddleCenter
        redrawPB("icon")
    End Sub
    Private Sub btnMidRight_Icon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMidRight_Icon.Click
        dsIcon.ImageAlignment = Alignment.MiddleRight
        redrawPB("icon")
    End Sub
    Private Sub btnBottomLeft_Icon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomLeft_Icon.Click
        dsIcon.ImageAlignment = Alignment.BottomLeft
        redrawPB("icon")
    End Sub
    Private Sub btnBottomCenter_Icon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomCenter_Icon.Click
        dsIcon.ImageAlignment = Alignment.BottomCenter
        redrawPB("icon")
    End Sub
    Private Sub btnBottomRight_Icon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomRight_Icon.Click
        dsIcon.ImageAlignment = Alignment.BottomRight
        redrawPB("icon")
    End Sub
    ''' <summary>
    ''' Nine alignment buttons for the logo screen; each sets dsLogo.ImageAlignment and redraws with
    ''' "logo".
    ''' </summary>
    Private Sub btnTopLeft_Logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopLeft_Logo.Click
        dsLogo.ImageAlignment = Alignment.TopLeft
        redrawPB("logo")
    End Sub
    Private Sub btnTopCenter_Logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopCenter_Logo.Click
        dsLogo.ImageAlignment = Alignment.TopCenter
        redrawPB("logo")
    End Sub
    Private Sub btnTopRight_Logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopRight_Logo.Click
        dsLogo.ImageAlignment = Alignment.TopRight
        redrawPB("logo")
    End Sub
    Private Sub btnMidLeft_Logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMidLeft_Logo.Click
        dsLogo.ImageAlignment = Alignment.MiddleLeft
        redrawPB("logo")
    End Sub
    Private Sub btnMidCenter_Logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMidCenter_Logo.Click
        dsLogo.ImageAlignment = Alignment.MiddleCenter
        redrawPB("logo")
    End Sub
    Private Sub btnMidRight_Logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMidRight_Logo.Click
        dsLogo.ImageAlignment = Alignment.MiddleRight
        redrawPB("logo")
    End Sub
    Private Sub btnBottomLeft_Logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomLeft_Logo.Click
        dsLogo.ImageAlignment = Alignment.BottomLeft
        redrawPB("logo")
    End Sub
    Private Sub btnBottomCenter_Logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomCenter_Logo.Click
        dsLogo.ImageAlignment = Alignment.BottomCenter
        redrawPB("logo")
    End Sub
    Private Sub btnBottomRight_Logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomRight_Logo.Click
        dsLogo.ImageAlignment = Alignment.BottomRight
        redrawPB("logo")
    End Sub
    ''' <summary>
    ''' Nine alignment buttons for the file screen; each sets dsFile.ImageAlignment and redraws with
    ''' "file".
    ''' </summary>
    Private Sub btnTopLeft_File_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopLeft_File.Click
        dsFile.ImageAlignment = Alignment.TopLeft
        redrawPB("file")
    End Sub
    Private Sub btnTopCenter_File_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopCenter_File.Click
        dsFile.ImageAlignment = Alignment.TopCenter
        redrawPB("file")
    End Sub
    Private Sub btnTopRight_File_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopRight_File.Click
        dsFile.ImageAlignment = Alignment.TopRight
        redrawPB("file")
    End Sub
    Private Sub btnMidLeft_File_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMidLeft_File.Click
        dsFile.ImageAlignment = Alignment.MiddleLeft
        redrawPB("file")
    End Sub
    Private Sub btnMidCenter_File_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMidCenter_File.Click
        dsFile.ImageAlignment = Alignment.MiddleCenter
        redrawPB("file")
    End Sub
    Private Sub btnMidRight_File_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMidRight_File.Click
        dsFile.ImageAlignment = Alignment.MiddleRight
        redrawPB("file")
    End Sub
    Private Sub btnBottomLeft_File_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomLeft_File.Click
        dsFile.ImageAlignment = Alignment.BottomLeft
        redrawPB("file")
    End Sub
    Private Sub btnBottomCenter_File_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomCenter_File.Click
        dsFile.ImageAlignment = Alignment.BottomCenter
        redrawPB("file")
    End Sub
    Private Sub btnBottomRight_File_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomRight_File.Click
        dsFile.ImageAlignment = Alignment.BottomRight
        redrawPB("file")
    End Sub
End Class
