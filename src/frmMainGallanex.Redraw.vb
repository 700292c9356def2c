' Keeps the form's preview panes in step with their image-compositing objects. Each handler writes
' a user edit (scale, shift, size mode or colour) into the matching object and then calls
' redrawPB, or redrawIco for the three small icons held by dsIcon. The redraw pulls rendered
' bitmaps into the picture boxes and resets the scroll bars and labels from the object's stored
' values, so the object is the source of truth and the controls only mirror it. A shift is shown
' on a scroll bar as its value plus the larger of the image size and a minimum size, and every
' shift handler subtracts the same amount to get the shift back. Checked link boxes carry edits
' between paired panes: Logo with Icon, and File with Info.
Imports System.Drawing.Imaging

Partial Public Class frmMainGallanex
    Inherits System.Windows.Forms.Form

#Region "Redraw Methods"
    ''' <summary>
    ''' Redraws one of dsIcon's three small icons, resyncs that icon's scale, shift bars and label,
    ''' and then recomposes the whole icon pane through redrawPB. An unknown key or a missing icon
    ''' object returns before any control is touched.
    ''' </summary>
    Private Sub redrawIco(ByVal sIco As String)
        Dim dsIco As ZimG2, nXShift As Integer, nYShift As Integer, bCrop As Boolean
        Dim sbXShift As ScrollBar, sbYShift As ScrollBar, sbScale As ScrollBar
        Dim lblScale As Label, lblShift As Label
        Dim nIcoWidth As Integer, nIcoHeight As Integer

        ' The key is upper-cased, so "game", "Game" and "GAME" all select the same set of
        ' controls.
        Select Case sIco.ToUpper
            Case "GAME"
                dsIco = dsIcon.iconGame
                sbXShift = sbXShift_Ico01
                sbYShift = sbYShift_Ico01
                sbScale = sbScale_Ico01
                lblScale = lblScale_Ico01
                lblShift = lblShift_Ico01
                nXShift = dsIcon.iconGameXShift
                nYShift = dsIcon.iconGameYShift
                bCrop = cbCrop_Ico01.Checked
            Case "MEDIA"
                dsIco = dsIcon.iconMedia
                sbXShift = sbXShift_Ico02
                sbYShift = sbYShift_Ico02
                sbScale = sbScale_Ico02
                lblScale = lblScale_Ico02
                lblShift = lblShift_Ico02
                nXShift = dsIcon.iconMediaXShift
                nYShift = dsIcon.iconMediaYShift
                bCrop = cbCrop_Ico02.Checked
            Case "SLOT2"
                dsIco = dsIcon.iconSlot2
                sbXShift = sbXShift_Ico03
                sbYShift = sbYShift_Ico03
                sbScale = sbScale_Ico03
                lblScale = lblScale_Ico03
                lblShift = lblShift_Ico03
                nXShift = dsIcon.iconSlot2XShift
                nYShift = dsIcon.iconSlot2YShift
                bCrop = cbCrop_Ico03.Checked
            Case Else
                Exit Sub
        End Select

        ' The icon object may not exist yet, for example before an image is loaded. Returning here
        ' leaves the controls as they were.
        If dsIco Is Nothing Then Exit Sub

        ' Redraw ..
        dsIco.RedrawImg()

        ' Reset : Scale Value
        Dim nScale As Integer = dsIco.Scale
        ' The bar and the label are rewritten from the object rather than from the control. This
        ' puts them back in step after a size-mode change that altered the scale indirectly.
        sbScale.Value = nScale
        lblScale.Text = nScale & "%"

        ' Reset : X, Y Shift SB & Labels
        If Not dsIco.Image Is Nothing Then
            ' With cropping on, the shift is stored on the icon image itself. With it off, the
            ' shift is the per-slot offset kept on dsIcon. The displayed shift follows whichever
            ' store the scroll handlers write to.
            If bCrop Then
                nXShift = dsIco.iXShift
                nYShift = dsIco.iYShift
            End If

            ' The range is based on at least 73×72 even for a smaller image. For example, an image
            ' 60 wide gives nIcoWidth 73 and a maximum of 155, and a shift of 5 puts the bar at
            ' 78.
            nIcoWidth = CInt(IIf(dsIco.iRWidth < 73, 73, dsIco.iRWidth))
            nIcoHeight = CInt(IIf(dsIco.iRHeight < 72, 72, dsIco.iRHeight))

            ' Maximum is assigned before Value, and Value is pinned to 0..Maximum as in redrawPB,
            ' because a shift kept from a larger icon can fall outside the new range.
            sbXShift.Maximum = nIcoWidth + 82
            sbXShift.Value = Math.Min(Math.Max(nIcoWidth + nXShift, 0), sbXShift.Maximum)
            sbYShift.Maximum = nIcoHeight + 81
            sbYShift.Value = Math.Min(Math.Max(nIcoHeight + nYShift, 0), sbYShift.Maximum)

            ' Shows the raw shift in pixels, not the bar position, so a shift of -3 reads "X:-3"
            ' whatever the image size.
            lblShift.Text = "X:" & nXShift & vbNewLine & "Y:" & nYShift
        End If

        ' The small icon is only part of the icon pane, so the pane has to be recomposed for the
        ' change to appear in the previews.
        redrawPB("icon")
    End Sub
    ''' <summary>
    ''' Copies a pane's freshly rendered screen and view bitmaps into its two picture boxes and
    ''' rebuilds the scale and shift controls from the object. When the pane's link box is checked,
    ''' it also pushes the settings to the partner pane and redraws that pane.
    ''' </summary>
    Private Sub redrawPB(ByVal sPB As String)
        Dim dsPB As ZDS2, nScale As Double
        Dim lblScale As Label, lblShift As Label
        Dim sbXShift As ScrollBar, sbYShift As ScrollBar, sbScale As ScrollBar, tbScale As TrackBar
        Dim pbScreen As PictureBox, pbView As PictureBox
        ' Misc
        Dim nWidth As Integer, nHeight As Integer, nCVal As Integer

        ' Keys are case-insensitive. The handlers pass lower-case names, and the link code below
        ' passes upper-case ones.
        Select Case sPB.ToUpper
            Case "LOGO"
                pbScreen = pbLogo
                pbView = pbLogoV
                dsPB = dsLogo
                sbXShift = sbXShift_Logo
                sbYShift = sbYShift_Logo
                sbScale = sbScale_Logo
                tbScale = tBarLogo
                lblScale = lblScale_Logo
                lblShift = lblShift_Logo
            Case "ICON"
                pbScreen = pbIcon
                pbView = pbIconV
                dsPB = dsIcon
                sbXShift = sbXShift_Icon
                sbYShift = sbYShift_Icon
                sbScale = sbScale_Icon
                tbScale = tBarIcon
                lblScale = lblScale_Icon
                lblShift = lblShift_Icon
            Case "FILE"
                pbScreen = pbFile
                pbView = pbFileV
                dsPB = dsFile
                sbXShift = sbXShift_File
                sbYShift = sbYShift_File
                sbScale = sbScale_File
                tbScale = tBarFile
                lblScale = lblScale_File
                lblShift = lblShift_File
            Case "INFO"
                pbScreen = pbInfo
                pbView = pbInfoV
                dsPB = dsInfo
                sbXShift = sbXShift_Info
                sbYShift = sbYShift_Info
                sbScale = sbScale_Info
                tbScale = tBarInfo
                lblScale = lblScale_Info
                lblShift = lblShift_Info
            Case "GBA"
                pbScreen = pbGBA
                pbView = pbGBAV
                dsPB = dsGBA
                sbXShift = sbXShift_GBA
                sbYShift = sbYShift_GBA
                sbScale = sbScale_GBA
                tbScale = tBarGBA
                lblScale = lblScale_GBA
                lblShift = lblShift_GBA
            Case Else
                Exit Sub
        End Select

        ' A pane whose object has not been created is skipped, leaving its picture boxes
        ' unchanged.
        If dsPB Is Nothing Then Exit Sub

        ' Copy new Redraw into PictureBox.Image
        pbScreen.Image = dsPB.getDSScreen
        ' The view box receives the bitmap in 16-bit RGB555 form, while the screen box receives
        ' the object's screen rendering as it is.
        pbView.Image = dsPB.getDSBMP(False, PixelFormat.Format16bppRgb555)

        ' nScale is a Double. The scroll bar takes it directly, and the track bar takes it times
        ' ten, so a scale of 100 sets the track bar to 1000.
        nScale = dsPB.Scale
        sbScale.Value = nScale
        tbScale.Value = nScale * 10
        lblScale.Text = nScale & "%"

        If Not dsPB.Image Is Nothing Then
            ' The shift ranges are based on at least 256×192. A smaller image still gets the full
            ' range, and a larger image widens it.
            nWidth = CInt(IIf(dsPB.iRWidth < 256, 256, dsPB.iRWidth))
            nHeight = CInt(IIf(dsPB.iRHeight < 192, 192, dsPB.iRHeight))

            ' Maximum must be set before Value, because a value above the old maximum would be
            ' rejected by the scroll bar.
            sbXShift.Maximum = nWidth + 265

            ' Worked example: an image 200 wide is treated as 256, so the maximum is 521. A shift
            ' of -10 gives 246, and the X handlers subtract 256 to get -10 back. Results below 0
            ' or at or above the maximum are clamped to the ends.
            nCVal = nWidth + dsPB.iXShift
            Select Case nCVal
                Case Is < 0
                    sbXShift.Value = 0
                Case Is >= sbXShift.Maximum
                    sbXShift.Value = sbXShift.Maximum
                Case Else
                    sbXShift.Value = nCVal
            End Select

            nCVal = nHeight + dsPB.iYShift
            ' Maximum is raised before the clamp below compares against it, so the value is
            ' checked against the range for this image and not the previous one.
            sbYShift.Maximum = nHeight + 201
            Select Case nCVal
                Case Is < 0
                    sbYShift.Value = 0
                Case Is >= sbYShift.Maximum
                    sbYShift.Value = sbYShift.Maximum
                Case Else
                    sbYShift.Value = nCVal
            End Select

            ' The label shows the stored shifts, not the clamped bar positions, so it stays
            ' correct even when the bar is pinned at an end.
            lblShift.Text = "X:" & dsPB.iXShift & vbNewLine & "Y:" & dsPB.iYShift
        End If

        ' Adapt View to Meet Link
        If sPB.ToUpper = "LOGO" And cbLink_Logo.Checked Then
            ' Linking only runs from Logo to Icon and from File to Info. The redraw of the partner
            ' pane does not link back, so the two panes never recurse into each other.
            copyDSSettings(dsLogo, dsIcon, True)
            redrawPB("ICON")
        ElseIf sPB.ToUpper = "FILE" And cbLink_File.Checked Then
            ' The same one-way link for the File pane, whose partner is Info.
            copyDSSettings(dsFile, dsInfo, True)
            redrawPB("INFO")
        End If

        ' Dispose
        GC.Collect()
    End Sub
#End Region

#Region "Menu Code - Common"
#Region "Menu Code - Logo"
    ''' <summary>
    ''' Scale handlers act only on EndScroll, when the thumb is released. Dragging the thumb
    ''' therefore does not trigger a full redraw at every step.
    ''' </summary>
    Private Sub sbScale_Logo_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbScale_Logo.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            dsLogo.Scale = e.NewValue
            dsLogo.ImageSizeMode = ZimG2.SizeMode.Scale
            ' When linked, Icon takes Logo's scale and also switches to scale mode, so both panes
            ' size their images the same way.
            If cbLink_Logo.Checked Then
                dsIcon.Scale = dsLogo.Scale
                dsIcon.ImageSizeMode = ZimG2.SizeMode.Scale
            End If
            ' Lets pending window messages, such as the scroll bar's own repaint, run before the
            ' redraw, which may take a while.
            Application.DoEvents()
            redrawPB("logo")
            ' redrawPB("logo") already redraws Icon through the link. This call redraws it once
            ' more after the shared settings are in place.
            If cbLink_Logo.Checked Then redrawPB("icon")
        End If
    End Sub
    Private Sub sbXShift_Logo_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbXShift_Logo.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            ' Reverses the bar encoding used in redrawPB. With the image narrower than 256, a bar
            ' value of 300 gives a shift of 44.
            dsLogo.iXShift = e.NewValue - IIf(dsLogo.iRWidth < 256, 256, dsLogo.iRWidth)
            If cbLink_Logo.Checked Then
                dsIcon.iXShift = dsLogo.iXShift
            End If
            Application.DoEvents()
            redrawPB("logo")
            If cbLink_Logo.Checked Then redrawPB("icon")
        End If
    End Sub
    Private Sub sbYShift_Logo_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbYShift_Logo.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            dsLogo.iYShift = e.NewValue - IIf(dsLogo.iRHeight < 192, 192, dsLogo.iRHeight)
            If cbLink_Logo.Checked Then
                ' The linked vertical shift is moved by 284 (192 + 92) between the two panes. For
                ' example, a logo shift of 300 becomes an icon shift of 16. The Icon handler adds
                ' the same 284 back.
                dsIcon.iYShift = dsLogo.iYShift - 192 - 92
            End If
            Application.DoEvents()
            redrawPB("logo")
            If cbLink_Logo.Checked Then redrawPB("icon")
        End If
    End Sub
    ''' <summary>
    ''' Combo positions are stored directly as the size mode, so the item order has to match the
    ''' SizeMode values.
    ''' </summary>
    Private Sub cbSizeMLogo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSizeMLogo.SelectedIndexChanged
        If Not dsLogo Is Nothing Then
            ' Setting the index here raises this event again with index 0. The nested call stores
            ' and redraws first, and then this call does the same.
            If cbSizeMLogo.SelectedIndex < 0 Then cbSizeMLogo.SelectedIndex = 0
            dsLogo.ImageSizeMode = cbSizeMLogo.SelectedIndex
            redrawPB("logo")
        End If
    End Sub
    ''' <summary>
    ''' The label's back colour serves both as the on-screen swatch and as the value stored on the
    ''' object. Cancelling the dialog changes nothing.
    ''' </summary>
    Private Sub lblBG_Logo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBG_Logo.Click
        Dim result As DialogResult = ColorDialog.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            lblBG_Logo.BackColor = ColorDialog.Color
            dsLogo.BackgroundColor = lblBG_Logo.BackColor
            redrawPB("logo")
        End If
    End Sub
#End Region
#Region "Menu Code - Icon"
    ''' <summary>
    ''' Icon scale changes are not linked back to Logo. Only the shift handlers of the Icon pane
    ''' follow cbLink_Icon.
    ''' </summary>
    Private Sub sbScale_Icon_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbScale_Icon.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            dsIcon.Scale = e.NewValue
            dsIcon.ImageSizeMode = ZimG2.SizeMode.Scale
            Application.DoEvents()
            redrawPB("icon")
        End If
    End Sub
    ''' <summary>
    ''' Uses the same 256 minimum as Logo. When linked, Logo receives the identical horizontal
    ''' shift.
    ''' </summary>
    Private Sub sbXShift_Icon_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbXShift_Icon.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            dsIcon.iXShift = e.NewValue - IIf(dsIcon.iRWidth < 256, 256, dsIcon.iRWidth)
            If cbLink_Icon.Checked Then
                dsLogo.iXShift = dsIcon.iXShift
            End If
            Application.DoEvents()
            redrawPB("icon")
            If cbLink_Icon.Checked Then redrawPB("logo")
        End If
    End Sub
    Private Sub sbYShift_Icon_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbYShift_Icon.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            dsIcon.iYShift = e.NewValue - IIf(dsIcon.iRHeight < 192, 192, dsIcon.iRHeight)
            If cbLink_Icon.Checked Then
                ' Reverses the -284 used when Logo drives Icon, so linking in either direction
                ' keeps the same offset between the panes.
                dsLogo.iYShift = dsIcon.iYShift + 192 + 92
            End If
            Application.DoEvents()
            redrawPB("icon")
            If cbLink_Icon.Checked Then redrawPB("logo")
        End If
    End Sub
    ''' <summary>
    ''' Same index-to-mode rule as the Logo combo. A reset from -1 to 0 re-enters this handler.
    ''' </summary>
    Private Sub cbSizeMIcon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSizeMIcon.SelectedIndexChanged
        If Not dsIcon Is Nothing Then
            If cbSizeMIcon.SelectedIndex < 0 Then cbSizeMIcon.SelectedIndex = 0
            dsIcon.ImageSizeMode = cbSizeMIcon.SelectedIndex
            redrawPB("icon")
        End If
    End Sub
    ''' <summary>
    ''' Cancelling the colour dialog leaves the swatch and the icon background unchanged.
    ''' </summary>
    Private Sub lblBG_Icon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBG_Icon.Click
        Dim result As DialogResult = ColorDialog.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            lblBG_Icon.BackColor = ColorDialog.Color
            dsIcon.BackgroundColor = lblBG_Icon.BackColor
            redrawPB("icon")
        End If
    End Sub
#End Region
#Region "Menu Code - File"
    ''' <summary>
    ''' When linked, Info receives File's horizontal shift unchanged. Info is redrawn after File so
    ''' both show the new position.
    ''' </summary>
    Private Sub sbXShift_File_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbXShift_File.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            dsFile.iXShift = e.NewValue - IIf(dsFile.iRWidth < 256, 256, dsFile.iRWidth)
            If cbLink_File.Checked Then
                dsInfo.iXShift = dsFile.iXShift
            End If
            Application.DoEvents()
            redrawPB("file")
            If cbLink_File.Checked Then redrawPB("info")
        End If
    End Sub
    ''' <summary>
    ''' When linked, Info's vertical shift is File's minus 284, the same offset that Logo uses to
    ''' drive Icon.
    ''' </summary>
    Private Sub sbYShift_File_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbYShift_File.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            dsFile.iYShift = e.NewValue - IIf(dsFile.iRHeight < 192, 192, dsFile.iRHeight)
            If cbLink_File.Checked Then
                dsInfo.iYShift = dsFile.iYShift - 192 - 92
            End If
            Application.DoEvents()
            redrawPB("file")
            If cbLink_File.Checked Then redrawPB("info")
        End If
    End Sub
    ''' <summary>
    ''' Changing the scale forces scale mode. This matches what redrawPB reads back into the bar and
    ''' the track bar.
    ''' </summary>
    Private Sub sbScale_File_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbScale_File.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            dsFile.Scale = e.NewValue
            dsFile.ImageSizeMode = ZimG2.SizeMode.Scale
            Application.DoEvents()
            redrawPB("file")
        End If
    End Sub
    ''' <summary>
    ''' Combo order must follow the SizeMode values. An index of -1 is replaced by 0 and re-enters
    ''' this handler.
    ''' </summary>
    Private Sub cbSizeMFile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSizeMFile.SelectedIndexChanged
        If Not dsFile Is Nothing Then
            If cbSizeMFile.SelectedIndex < 0 Then cbSizeMFile.SelectedIndex = 0
            dsFile.ImageSizeMode = cbSizeMFile.SelectedIndex
            redrawPB("file")
        End If
    End Sub
    ''' <summary>
    ''' Sets the File pane background from the chosen colour and redraws that pane, which also
    ''' updates Info when the link box is checked.
    ''' </summary>
    Private Sub lblBG_File_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBG_File.Click
        Dim result As DialogResult = ColorDialog.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            lblBG_File.BackColor = ColorDialog.Color
            dsFile.BackgroundColor = lblBG_File.BackColor
            redrawPB("file")
        End If
    End Sub
#End Region
#Region "Menu Code - Info"
    ''' <summary>
    ''' Only the Info pane is redrawn. Info has no link code in redrawPB, so File is not updated
    ''' here.
    ''' </summary>
    Private Sub lblBG_Info_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBG_Info.Click
        Dim result As DialogResult = ColorDialog.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            lblBG_Info.BackColor = ColorDialog.Color
            dsInfo.BackgroundColor = lblBG_Info.BackColor
            redrawPB("info")
        End If
    End Sub
    ''' <summary>
    ''' When cbLink_Info is checked, File gets the same horizontal shift and is redrawn. That redraw
    ''' can in turn copy settings back to Info through cbLink_File.
    ''' </summary>
    Private Sub sbXShift_Info_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbXShift_Info.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            dsInfo.iXShift = e.NewValue - IIf(dsInfo.iRWidth < 256, 256, dsInfo.iRWidth)
            If cbLink_Info.Checked Then
                dsFile.iXShift = dsInfo.iXShift
            End If
            Application.DoEvents()
            redrawPB("info")
            If cbLink_Info.Checked Then redrawPB("file")
        End If
    End Sub
    Private Sub sbYShift_Info_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbYShift_Info.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            dsInfo.iYShift = e.NewValue - IIf(dsInfo.iRHeight < 192, 192, dsInfo.iRHeight)
            If cbLink_Info.Checked Then
                ' Adds 284, the reverse of the File-to-Info offset.
                dsFile.iYShift = dsInfo.iYShift + 192 + 92
            End If
            Application.DoEvents()
            redrawPB("info")
            If cbLink_Info.Checked Then redrawPB("file")
        End If
    End Sub
    ''' <summary>
    ''' Scale changes on Info stay on Info. No link is followed here.
    ''' </summary>
    Private Sub sbScale_Info_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbScale_Info.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            dsInfo.Scale = e.NewValue
            dsInfo.ImageSizeMode = ZimG2.SizeMode.Scale
            Application.DoEvents()
            redrawPB("info")
        End If
    End Sub
    ''' <summary>
    ''' The null guard keeps an index change made before dsInfo exists from reaching the object.
    ''' </summary>
    Private Sub cbSizeMInfo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSizeMInfo.SelectedIndexChanged
        If Not dsInfo Is Nothing Then
            If cbSizeMInfo.SelectedIndex < 0 Then cbSizeMInfo.SelectedIndex = 0
            dsInfo.ImageSizeMode = cbSizeMInfo.SelectedIndex
            redrawPB("info")
        End If
    End Sub
#End Region
#End Region

#Region "Menu Code - Label Color"
#Region "Color Logo"
    ''' <summary>
    ''' Each numbered swatch sets one colour on one pane and redraws only that pane, plus its
    ''' partner if the pane is linked.
    ''' </summary>
    Private Sub lbl00_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl00.Click
        Dim result As DialogResult = ColorDialog.ShowDialog
        If result = System.Windows.Forms.DialogResult.OK Then
            lbl00.BackColor = ColorDialog.Color
            dsLogo.Label00Color = lbl00.BackColor
            redrawPB("logo")
        End If
    End Sub
#End Region
#Region "Color Icon"
    ''' <summary>
    ''' This swatch sets the icon border colour rather than a numbered label colour.
    ''' </summary>
    Private Sub lbl01_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl01.Click
        Dim result As DialogResult = ColorDialog.ShowDialog
        If result = System.Windows.Forms.DialogResult.OK Then
            lbl01.BackColor = ColorDialog.Color
            dsIcon.IconBorderColor = lbl01.BackColor
            redrawPB("icon")
        End If
    End Sub
    ''' <summary>
    ''' Label colours 02 to 04 belong to the icon pane.
    ''' </summary>
    Private Sub lbl02_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl02.Click
        Dim result As DialogResult = ColorDialog.ShowDialog
        If result = System.Windows.Forms.DialogResult.OK Then
            lbl02.BackColor = ColorDialog.Color
            dsIcon.Label02Color = lbl02.BackColor
            redrawPB("icon")
        End If
    End Sub
    Private Sub lbl03_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl03.Click
        Dim result As DialogResult = ColorDialog.ShowDialog
        If result = System.Windows.Forms.DialogResult.OK Then
            lbl03.BackColor = ColorDialog.Color
            dsIcon.Label03Color = lbl03.BackColor
            redrawPB("icon")
        End If
    End Sub
    Private Sub lbl04_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl04.Click
        Dim result As DialogResult = ColorDialog.ShowDialog
        If result = System.Windows.Forms.DialogResult.OK Then
            lbl04.BackColor = ColorDialog.Color
            dsIcon.Label04Color = lbl04.BackColor
            redrawPB("icon")
        End If
    End Sub
#End Region
#Region "Color File"
    ''' <summary>
    ''' Label colours 05 to 10 belong to the File pane. Each redraw of the File pane also reaches
    ''' Info when cbLink_File is checked.
    ''' </summary>
    Private Sub lbl05_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl05.Click
        Dim result As DialogResult = ColorDialog.ShowDialog
        If result = System.Windows.Forms.DialogResult.OK Then
            lbl05.BackColor = ColorDialog.Color
            dsFile.Label05Color = lbl05.BackColor
            redrawPB("file")
        End If
    End Sub
    Private Sub lbl06_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl06.Click
        Dim result As DialogResult = ColorDialog.ShowDialog
        If result = System.Windows.Forms.DialogResult.OK Then
            lbl06.BackColor = ColorDialog.Color
            dsFile.Label06Color = lbl06.BackColor
            redrawPB("file")
        End If
    End Sub
    Private Sub lbl08_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl08.Click
        Dim result As DialogResult = ColorDialog.ShowDialog
        If result = System.Windows.Forms.DialogResult.OK Then
            lbl08.BackColor = ColorDialog.Color
            dsFile.Label08Color = lbl08.BackColor
            redrawPB("file")
        End If
    End Sub
    Private Sub lbl09_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl09.Click
        Dim result As DialogResult = ColorDialog.ShowDialog
        If result = System.Windows.Forms.DialogResult.OK Then
            lbl09.BackColor = ColorDialog.Color
            dsFile.Label09Color = lbl09.BackColor
            redrawPB("file")
        End If
    End Sub
    ''' <summary>
    ''' Sets label colour 07 on the File pane. Its handler sits after 09 in the listing, but it
    ''' behaves the same as the others.
    ''' </summary>
    Private Sub lbl07_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl07.Click
        Dim result As DialogResult = ColorDialog.ShowDialog
        If result = System.Windows.Forms.DialogResult.OK Then
            lbl07.BackColor = ColorDialog.Color
            dsFile.Label07Color = lbl07.BackColor
            redrawPB("file")
        End If
    End Sub
    Private Sub lbl10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl10.Click
        Dim result As DialogResult = ColorDialog.ShowDialog
        If result = System.Windows.Forms.DialogResult.OK Then
            lbl10.BackColor = ColorDialog.Color
            dsFile.Label10Color = lbl10.BackColor
            redrawPB("file")
        End If
    End Sub
#End Region
#Region "Color Info"
    ''' <summary>
    ''' Label colours 11 and 12 belong to the Info pane and do not spread to File.
    ''' </summary>
    Private Sub lbl11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl11.Click
        Dim result As DialogResult = ColorDialog.ShowDialog
        If result = System.Windows.Forms.DialogResult.OK Then
            lbl11.BackColor = ColorDialog.Color
            dsInfo.Label11Color = lbl11.BackColor
            redrawPB("info")
        End If
    End Sub
    Private Sub lbl12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl12.Click
        Dim result As DialogResult = ColorDialog.ShowDialog
        If result = System.Windows.Forms.DialogResult.OK Then
            lbl12.BackColor = ColorDialog.Color
            dsInfo.Label12Color = lbl12.BackColor
            redrawPB("info")
        End If
    End Sub
#End Region
#End Region

#Region "Menu Code - TV Icon"
#Region "TV - Game Icon Controls"
    ''' <summary>
    ''' Changes the game icon's own scale and mode. redrawIco then rebuilds both the icon and the
    ''' composed icon pane.
    ''' </summary>
    Private Sub sbScale_Ico01_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbScale_Ico01.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            dsIcon.iconGame.Scale = e.NewValue
            dsIcon.iconGame.ImageSizeMode = ZimG2.SizeMode.Scale
            Application.DoEvents()
            redrawIco("game")
        End If
    End Sub
    ''' <summary>
    ''' Small icons use a 73×72 minimum instead of 256×192 when turning a bar position into a shift.
    ''' </summary>
    Private Sub sbXShift_Ico01_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbXShift_Ico01.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            ' For example, an icon 60 wide is treated as 73, so a bar value of 78 gives a shift of
            ' 5.
            Dim nShift As Integer = e.NewValue - IIf(dsIcon.iconGame.iRWidth < 73, 73, dsIcon.iconGame.iRWidth)
            ' The crop box decides where the shift is stored. redrawIco reads it back from the
            ' same place, so the box must not change between the write and the redraw.
            If cbCrop_Ico01.Checked Then
                dsIcon.iconGame.iXShift = nShift
            Else
                dsIcon.iconGameXShift = nShift
            End If
            Application.DoEvents()
            redrawIco("game")
        End If
    End Sub
    Private Sub sbYShift_Ico01_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbYShift_Ico01.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            Dim nShift As Integer = e.NewValue - IIf(dsIcon.iconGame.iRHeight < 72, 72, dsIcon.iconGame.iRHeight)
            If cbCrop_Ico01.Checked Then
                dsIcon.iconGame.iYShift = nShift
            Else
                dsIcon.iconGameYShift = nShift
            End If
            Application.DoEvents()
            redrawIco("game")
        End If
    End Sub
    ''' <summary>
    ''' The combo index becomes the game icon's size mode. A -1 index is replaced by 0, which
    ''' re-enters this handler.
    ''' </summary>
    Private Sub cbSizeMIco01_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSizeMIco01.SelectedIndexChanged
        If cbSizeMIco01.SelectedIndex < 0 Then cbSizeMIco01.SelectedIndex = 0
        dsIcon.iconGame.ImageSizeMode = cbSizeMIco01.SelectedIndex
        redrawIco("game")
    End Sub
    ''' <summary>
    ''' Snaps the game icon to the middle and redraws it. This is alignment only, so the stored
    ''' shift values are left as they are.
    ''' </summary>
    Private Sub btnCenter_Ico01_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        dsIcon.iconGame.ImageAlignment = ZimG2.Alignment.MiddleCenter
        redrawIco("game")
    End Sub
#End Region
#Region "TV - Media Icon Controls"
    ''' <summary>
    ''' Same encoding and crop rule as the game icon, applied to the media icon and its own offsets
    ''' on dsIcon.
    ''' </summary>
    Private Sub sbXShift_Ico02_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbXShift_Ico02.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            Dim nShift As Integer = e.NewValue - IIf(dsIcon.iconMedia.iRWidth < 73, 73, dsIcon.iconMedia.iRWidth)
            If cbCrop_Ico02.Checked Then
                dsIcon.iconMedia.iXShift = nShift
            Else
                dsIcon.iconMediaXShift = nShift
            End If
            Application.DoEvents()
            redrawIco("media")
        End If
    End Sub
    ''' <summary>
    ''' Vertical shift for the media icon, using the 72-pixel minimum height.
    ''' </summary>
    Private Sub sbYShift_Ico02_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbYShift_Ico02.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            Dim nShift As Integer = e.NewValue - IIf(dsIcon.iconMedia.iRHeight < 72, 72, dsIcon.iconMedia.iRHeight)
            If cbCrop_Ico02.Checked Then
                dsIcon.iconMedia.iYShift = nShift
            Else
                dsIcon.iconMediaYShift = nShift
            End If
            Application.DoEvents()
            redrawIco("media")
        End If
    End Sub
    ''' <summary>
    ''' Writes the media icon's scale and switches it to scale mode before the redraw reads them
    ''' back.
    ''' </summary>
    Private Sub sbScale_Ico02_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbScale_Ico02.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            dsIcon.iconMedia.Scale = e.NewValue
            dsIcon.iconMedia.ImageSizeMode = ZimG2.SizeMode.Scale
            Application.DoEvents()
            redrawIco("media")
        End If
    End Sub
    ''' <summary>
    ''' Combo order must follow the SizeMode values. A reset from -1 to 0 re-enters this handler.
    ''' </summary>
    Private Sub cbSizeMIco02_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSizeMIco02.SelectedIndexChanged
        If cbSizeMIco02.SelectedIndex < 0 Then cbSizeMIco02.SelectedIndex = 0
        dsIcon.iconMedia.ImageSizeMode = cbSizeMIco02.SelectedIndex
        redrawIco("media")
    End Sub
    ''' <summary>
    ''' Centres the media icon through its alignment and leaves the shifts unchanged.
    ''' </summary>
    Private Sub btnCenter_Ico02_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        dsIcon.iconMedia.ImageAlignment = ZimG2.Alignment.MiddleCenter
        redrawIco("media")
    End Sub
#End Region
#Region "TV - Slot-2 Icon Controls"
    ''' <summary>
    ''' Same encoding as the other small icons, stored on the slot-2 icon when cropping is on and on
    ''' dsIcon's slot-2 offset when it is off.
    ''' </summary>
    Private Sub sbXShift_Ico03_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbXShift_Ico03.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            Dim nShift As Integer = e.NewValue - IIf(dsIcon.iconSlot2.iRWidth < 73, 73, dsIcon.iconSlot2.iRWidth)
            If cbCrop_Ico03.Checked Then
                dsIcon.iconSlot2.iXShift = nShift
            Else
                dsIcon.iconSlot2XShift = nShift
            End If
            Application.DoEvents()
            redrawIco("slot2")
        End If
    End Sub
    ''' <summary>
    ''' Vertical shift for the slot-2 icon, using the 72-pixel minimum height.
    ''' </summary>
    Private Sub sbYShift_Ico03_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbYShift_Ico03.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            Dim nShift As Integer = e.NewValue - IIf(dsIcon.iconSlot2.iRHeight < 72, 72, dsIcon.iconSlot2.iRHeight)
            If cbCrop_Ico03.Checked Then
                dsIcon.iconSlot2.iYShift = nShift
            Else
                dsIcon.iconSlot2YShift = nShift
            End If
            Application.DoEvents()
            redrawIco("slot2")
        End If
    End Sub
    ''' <summary>
    ''' Scale changes apply only on EndScroll and switch the slot-2 icon to scale mode.
    ''' </summary>
    Private Sub sbScale_Ico03_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles sbScale_Ico03.Scroll
        If e.Type = ScrollEventType.EndScroll Then
            dsIcon.iconSlot2.Scale = e.NewValue
            dsIcon.iconSlot2.ImageSizeMode = ZimG2.SizeMode.Scale
            Application.DoEvents()
            redrawIco("slot2")
        End If
    End Sub
#End Region
#End Region

End Class
