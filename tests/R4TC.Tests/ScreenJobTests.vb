Imports R4TC

''' <summary>Jobs 2 to 14 of the job list, each through the main window's own handlers.</summary>
Public Class ScreenJobTests

    Private Shared Function Pixel(ByVal pb As PictureBox, ByVal x As Integer, ByVal y As Integer) As Color
        ' Throws InvalidCastException if the box holds no picture or a picture that is not a
        ' Bitmap, so every box read here must already have been drawn.
        Return DirectCast(pb.Image, Bitmap).GetPixel(x, y)
    End Function

    Friend Shared Function IsRed(ByVal c As Color) As Boolean
        ' The loose limits let a red picture still count as red after JPEG or GIF saving shifts
        ' its colour a little. Both the drawn background and white text fail the test.
        Return c.R > 200 And c.G < 60 And c.B < 60
    End Function

    Private Shared Function EndScroll(ByVal value As Integer) As ScrollEventArgs
        ' Mimics the event a scroll bar sends when the thumb is let go, so the handler applies the
        ' final value once.
        Return New ScrollEventArgs(ScrollEventType.EndScroll, value)
    End Function

    Private Shared Function Drop(ByVal path As String, Optional ByVal x As Integer = 0, Optional ByVal y As Integer = 0) As DragEventArgs
        ' Builds drag data holding one dropped path. The key state is 0, x and y are screen
        ' coordinates, all effects are allowed and the effect starts at None, so an assertion can
        ' read what the handler chose.
        Return New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {path}), 0, x, y, DragDropEffects.All, DragDropEffects.None)
    End Function

    <Fact>
    Sub LoadPictureIntoEveryScreenAndBadPathGivesErrorBox()
        UI.Run(Sub()
                   Dim f = UI.NewMain()
                   ' Each entry is "screen:extension", so every screen gets a picture saved in a
                   ' different file format.
                   For Each s In {"Logo:.png", "Icon:.jpg", "File:.gif", "Info:.bmp", "GBA:.bmp"}
                       Dim screen = s.Split(":"c)(0)
                       Dim p = UI.Picture(64, 48, Color.Red, s.Split(":"c)(1))
                       UI.Invoke(f, "loadImgToPB", screen, p)
                       UI.Invoke(f, "redrawPB", screen)
                       Assert.Equal(p, DirectCast(UI.Field(f, "txtImgPath_" & screen), TextBox).Text)
                       ' (128, 96) is the middle of the 256x192 preview, which a centred red
                       ' picture must cover.
                       Assert.True(IsRed(Pixel(UI.Field(f, "pb" & screen & "V"), 128, 96)), screen)
                   Next
                   ' Loading a picture into the GBA screen has ticked the GBA export box by the
                   ' end of the loop.
                   Assert.True(f.cbExptGBA.Checked)

                   ' The file dialog that the UI module answers will return this missing path. The
                   ' load must fail and show a box whose caption and text start as asserted.
                   UI.FilePath = "/no/such/picture.png"
                   UI.Click(f, "btnLoadImg_Logo_Click", f.btnLoadImg_Logo)
                   Assert.Contains(UI.Boxes, Function(b) b.StartsWith("R4TC|File does not exists:"))
                   ' A failed load leaves the Logo screen with no picture.
                   Assert.Null(DirectCast(UI.Field(f, "dsLogo"), ZimG2).Image)
                   UI.Close(f)
               End Sub)
    End Sub

    <Fact>
    Sub DroppedPictureLoadsIntoTheScreenOrTheIconSlotUnderThePointer()
        UI.Run(Sub()
                   Dim f = UI.NewMain()
                   Dim p = UI.Picture(40, 40, Color.Red)
                   Dim enter = Drop(p)
                   ' The handler for the Logo box is called with the File preview as sender, so
                   ' one DragEnter handler serves several boxes.
                   UI.Invoke(f, "pbLogo_DragEnter", f.pbFileV, enter)
                   Assert.Equal(DragDropEffects.Copy, enter.Effect)
                   ' Each handler call gets fresh drag data, because the previous call set the
                   ' effect on the earlier object.
                   UI.Invoke(f, "pbFileV_DragDrop", f.pbFileV, Drop(p))
                   Assert.Equal(p, f.txtImgPath_File.Text)
                   Assert.Same(f.tbFileScreen, f.TabControl1.SelectedTab)

                   ' The screen point over the middle of the second icon slot, by pbIcon_DragOver's own sum.
                   Dim x0 = f.Location.X + f.TabControl1.Location.X + f.GroupBox7.Location.X + f.pbIcon.Location.X + 3
                   Dim y0 = f.Location.Y + f.TabControl1.Location.Y + f.GroupBox7.Location.Y + f.pbIcon.Location.Y + 31
                   ' The offsets are measured from the icon box's origin: 120 across and 100 down
                   ' falls inside the second slot.
                   Dim over = Drop(p, x0 + 120, y0 + 100)
                   UI.Invoke(f, "pbIcon_DragOver", f.pbIcon, over)
                   ' Move rather than Copy marks a drop over a slot rather than over the screen.
                   Assert.Equal(DragDropEffects.Move, over.Effect)
                   UI.Invoke(f, "pbIcon_DragDrop", f.pbIcon, Drop(p))
                   Assert.Equal(p, f.txtImgPath_Ico02.Text)
                   Assert.Equal(2, f.TabControl3.SelectedIndex)
                   ' (128, 98) lies inside the second slot, so the slot itself is redrawn red, not
                   ' only its path box.
                   Assert.True(IsRed(Pixel(f.pbIcon, 128, 98)))

                   ' Between two slots the drop goes to the Icon screen itself.
                   over = Drop(p, x0 + 88, y0 + 100)
                   UI.Invoke(f, "pbIcon_DragOver", f.pbIcon, over)
                   Assert.Equal(DragDropEffects.Copy, over.Effect)
                   UI.Invoke(f, "pbIcon_DragDrop", f.pbIcon, Drop(p))
                   Assert.Equal(p, f.txtImgPath_Icon.Text)
                   UI.Close(f)
               End Sub)
    End Sub

    <Fact>
    Sub ClearingAPictureClearsItsLinkedScreenToo()
        UI.Run(Sub()
                   Dim f = UI.NewMain()
                   ' The screen name is passed in lower case here, and the handlers accept it.
                   UI.Invoke(f, "loadImgToPB", "logo", UI.Picture(64, 48, Color.Red))
                   f.cbLink_Logo.Checked = True
                   ' Ticking the link hands the Logo picture to the Icon screen before anything is
                   ' cleared.
                   Assert.NotNull(DirectCast(UI.Field(f, "dsIcon"), ZimG2).Image)
                   UI.Click(f, "btnClearImg_Logo_Click", f.btnClearImg_Logo)
                   Assert.Null(DirectCast(UI.Field(f, "dsLogo"), ZimG2).Image)
                   Assert.Null(DirectCast(UI.Field(f, "dsIcon"), ZimG2).Image)
                   Assert.Equal("", f.txtImgPath_Icon.Text)
                   ' The Icon preview's centre is no longer red once the linked clear has run.
                   Assert.False(IsRed(Pixel(f.pbIconV, 128, 96)))

                   UI.Invoke(f, "loadImgToPB", "gba", UI.Picture(64, 48, Color.Red))
                   UI.Click(f, "btnClearImg_GBA_Click", f.btnClearImg_GBA)
                   Assert.False(f.cbExptGBA.Checked)
                   UI.Close(f)
               End Sub)
    End Sub

    <Fact>
    Sub SizeModeScaleShiftAndAlignmentPlaceTheScreenPicture()
        UI.Run(Sub()
                   Dim f = UI.NewMain()
                   UI.Invoke(f, "loadImgToPB", "file", UI.Picture(128, 64, Color.Red))
                   UI.Invoke(f, "redrawPB", "file")
                   Dim ds As ZimG2 = UI.Field(f, "dsFile")
                   ' A 128x64 picture fitted to the 256 width becomes 256x128, so centring in 192
                   ' rows leaves (192 − 128) / 2 = 32 rows above it.
                   Assert.Equal(32, ds.iYShift)

                   ' The size-mode list is indexed by ZimG2.SizeMode values. Stretch fills rows 0
                   ' to 31 and 160 to 191 and the left edge, which the fitted picture left empty.
                   f.cbSizeMFile.SelectedIndex = ZimG2.SizeMode.Stretch
                   Assert.True(IsRed(Pixel(f.pbFile, 128, 190)) And IsRed(Pixel(f.pbFile, 20, 100)))

                   UI.Invoke(f, "sbScale_File_Scroll", f.sbScale_File, EndScroll(50))
                   Assert.Equal("50%", f.lblScale_File.Text)
                   Assert.Equal(ZimG2.SizeMode.Scale, ds.ImageSizeMode)
                   ' 50% of the 128-pixel width is 64.
                   Assert.Equal(64, ds.iRWidth)
                   f.tBarFile.Value = 1500
                   ' The track bar holds the scale times ten, so 1500 gives 150%, and 150% of 128
                   ' is 192.
                   Assert.Equal(150.0, ds.Scale)
                   Assert.Equal(192, ds.iRWidth)

                   UI.Click(f, "btnBottomRight_File_Click", f.btnBottomRight_File)
                   ' At 150% the picture is 192x96, so bottom-right places it at 256 − 192 = 64
                   ' and 192 − 96 = 96.
                   Assert.Equal("X:64" & vbNewLine & "Y:96", f.lblShift_File.Text)
                   UI.Click(f, "btnMidRight_File_Click", f.btnMidRight_File)
                   ' Mid-right centres the 96 rows: (192 − 96) / 2 = 48.
                   Assert.Equal(48, ds.iYShift)
                   UI.Click(f, "btnTopLeft_File_Click", f.btnTopLeft_File)
                   Assert.Equal(0, ds.iXShift + ds.iYShift)

                   ' The bars hold (width floored at 256) + shift and (iRHeight floored at 192) + shift.
                   UI.Invoke(f, "sbXShift_File_Scroll", f.sbXShift_File, EndScroll(266))
                   UI.Invoke(f, "sbYShift_File_Scroll", f.sbYShift_File, EndScroll(192 + 7))
                   Assert.Equal("X:10" & vbNewLine & "Y:7", f.lblShift_File.Text)
                   ' With X shift 10 and Y shift 7, column 11 of row 8 is inside the picture and
                   ' column 9 is left of it.
                   Assert.True(IsRed(Pixel(f.pbFileV, 11, 8)) And Not IsRed(Pixel(f.pbFileV, 9, 8)))
                   UI.Close(f)
               End Sub)
    End Sub

    <Fact>
    Sub IconSlotLoadsCropsScalesShiftsAlignsAndClears()
        UI.Run(Sub()
                   Dim f = UI.NewMain()
                   Dim ds As clsIcon = UI.Field(f, "dsIcon")
                   Dim p = UI.Picture(40, 20, Color.Red)
                   UI.Invoke(f, "loadImgToIco", "ico01", p)
                   UI.Invoke(f, "redrawIco", "game")
                   Assert.Equal(p, f.txtImgPath_Ico01.Text)
                   ' Fitted into the 73x72 slot at (10, 62): 73x37, centred at y 18.
                   Assert.True(IsRed(Pixel(f.pbIcon, 46, 62 + 18 + 2)) And Not IsRed(Pixel(f.pbIcon, 46, 62 + 10)))

                   f.cbSizeMIco01.SelectedIndex = ZimG2.SizeMode.Stretch
                   ' Stretched, the picture fills the slot down from its top, so row 64 turns red.
                   Assert.True(IsRed(Pixel(f.pbIcon, 46, 64)))
                   ' Shifted fully left at 500%, then scaled back down: the bar stays in range.
                   UI.Invoke(f, "sbScale_Ico01_Scroll", f.sbScale_Ico01, EndScroll(500))
                   UI.Invoke(f, "sbXShift_Ico01_Scroll", f.sbXShift_Ico01, EndScroll(0))
                   UI.Invoke(f, "sbScale_Ico01_Scroll", f.sbScale_Ico01, EndScroll(100))
                   Assert.Equal("100%", f.lblScale_Ico01.Text)
                   ' At 100% the width equals the 40-pixel source.
                   Assert.Equal(40, ds.iconGame.iRWidth)
                   UI.Click(f, "btnBottomRight_Ico01_Click", f.btnBottomRight_Ico01)
                   ' Bottom-right in the 73x72 slot gives 73 − 40 = 33 and 72 − 20 = 52.
                   Assert.Equal("X:33" & vbNewLine & "Y:52", f.lblShift_Ico01.Text)
                   ' The slot's bar holds slot width plus shift, so 73 + 5 means a shift of 5.
                   UI.Invoke(f, "sbXShift_Ico01_Scroll", f.sbXShift_Ico01, EndScroll(73 + 5))
                   Assert.Equal(5, ds.iconGame.iXShift)

                   ' Unticking crop disables alignment and size mode. The shift carries over into
                   ' the uncropped X shift.
                   f.cbCrop_Ico01.Checked = False
                   Assert.False(f.btnTopLeft_Ico01.Enabled Or f.cbSizeMIco01.Enabled)
                   Assert.Equal(5, ds.iconGameXShift)
                   ' The Y bar works the same way with the slot height 72, so 72 − 3 means −3.
                   UI.Invoke(f, "sbYShift_Ico01_Scroll", f.sbYShift_Ico01, EndScroll(72 - 3))
                   Assert.Equal(-3, ds.iconGameYShift)
                   ' The point is the slot origin (10, 62), plus the shift (5, −3), plus (20, 10)
                   ' into the 40x20 picture.
                   Assert.True(IsRed(Pixel(f.pbIcon, 10 + 5 + 20, 62 - 3 + 10)))

                   UI.Click(f, "btnClearImg_Ico01_Click", f.btnClearImg_Ico01)
                   Assert.Null(ds.iconGame.Image)
                   Assert.False(IsRed(Pixel(f.pbIcon, 10 + 5 + 20, 62 - 3 + 10)))

                   ' A left click at (200, 100) in the icon box selects sub-tab 3.
                   UI.Invoke(f, "pbIcon_MouseClick", f.pbIcon, New MouseEventArgs(MouseButtons.Left, 1, 200, 100, 0))
                   Assert.Equal(3, f.TabControl3.SelectedIndex)
                   UI.Close(f)
               End Sub)
    End Sub

    <Fact>
    Sub IconTransparencyMaskAndTextColoursAreDrawn()
        UI.Run(Sub()
                   Dim f = UI.NewMain()

                   f.cbTrans_Ico01.Checked = False
                   ' Turning transparency off enables the background swatch and makes the game
                   ' icon draw its background.
                   Assert.True(f.lblBG_Ico01.Enabled And DirectCast(UI.Field(f, "dsIcon"), clsIcon).iconGame.DrawBackground)

                   UI.Invoke(f, "loadImgToPB", "info", UI.Picture(256, 192, Color.Red))
                   f.cbMask_Info.Checked = True
                   DirectCast(UI.Field(f, "dsInfo"), ZimG2).MaskColor = Color.Blue
                   ' At bar 255 the label reads 0/255 and the blue mask fully covers the red
                   ' picture. At bar 0 the red shows through.
                   UI.Invoke(f, "sbMaskTrans_Info_Scroll", f.sbMaskTrans_Info, EndScroll(255))
                   Assert.Equal("0/255", f.lblMaskTrans_Info.Text)
                   Assert.True(Pixel(f.pbInfoV, 100, 100).B > 240 And Pixel(f.pbInfoV, 100, 100).R < 10)
                   UI.Invoke(f, "sbMaskTrans_Info_Scroll", f.sbMaskTrans_Info, EndScroll(0))
                   Assert.True(IsRed(Pixel(f.pbInfoV, 100, 100)))
                   f.cbMask_Info.Checked = False

                   ' Label 5 ("[0] GAME") is white on the File screen until its swatch is changed.
                   Dim redText = Function() Enumerable.Range(0, 60).Sum(Function(x) Enumerable.Range(0, 10).Count(Function(y) IsRed(Pixel(f.pbFile, x, y))))
                   Assert.Equal(0, redText())
                   ' The colour dialog opened by the swatch click is answered OK by the UI module,
                   ' so it returns this preset colour.
                   f.ColorDialog.Color = Color.Red
                   UI.Click(f, "lbl05_Click", f.lbl05)
                   ' The text drawn in the File screen's top-left 60x10 area now holds red pixels,
                   ' and the swatch takes the same colour.
                   Assert.True(redText() > 5)
                   Assert.Equal(Color.Red.ToArgb, f.lbl05.BackColor.ToArgb)
                   UI.Close(f)
               End Sub)
    End Sub

    <Fact>
    Sub LinkedScreensFollowTheirLeaderWithTheLinkOffset()
        UI.Run(Sub()
                   Dim f = UI.NewMain()
                   ' The link boxes stay hidden until the scale info label is double-clicked.
                   ' After that the File screen's link box shows as well.
                   Assert.False(f.cbLink_Logo.Visible)
                   UI.Click(f, "lblScaleInfo_Logo_DoubleClick", f.lblScaleInfo_Logo)
                   Assert.True(f.cbLink_Logo.Visible)
                   f.TabControl1.SelectedIndex = 2
                   Assert.True(f.cbLink_File.Visible)

                   Dim logo As ZimG2 = UI.Field(f, "dsLogo"), icon As ZimG2 = UI.Field(f, "dsIcon")
                   UI.Invoke(f, "loadImgToPB", "logo", UI.Picture(256, 384, Color.Red))
                   UI.Invoke(f, "redrawPB", "logo")
                   ' The link value is added to the Icon screen's shift, as the next assertions
                   ' show.
                   f.txtLinkValue.Text = "4"
                   f.cbLink_Logo.Checked = True
                   Assert.Same(logo.Image, icon.Image)
                   Assert.Equal(logo.iYShift - 284 + 4, icon.iYShift)
                   ' A linked follower has its own link box ticked and locked, and its settings
                   ' group disabled.
                   Assert.True(f.cbLink_Icon.Checked And Not f.cbLink_Icon.Enabled And Not f.GroupBox10.Enabled)
                   UI.Invoke(f, "sbScale_Logo_Scroll", f.sbScale_Logo, EndScroll(80))
                   ' Scale changes on the leader are copied to the follower.
                   Assert.Equal(80.0, icon.Scale)
                   f.cbLink_Logo.Checked = False
                   ' Unlinking re-enables the follower's controls and unticks its link box.
                   Assert.True(f.GroupBox10.Enabled And f.cbLink_Icon.Enabled And Not f.cbLink_Icon.Checked)

                   Dim file As ZimG2 = UI.Field(f, "dsFile"), info As ZimG2 = UI.Field(f, "dsInfo")
                   UI.Invoke(f, "loadImgToPB", "file", UI.Picture(64, 48, Color.Red))
                   UI.Invoke(f, "redrawPB", "file")
                   ' File leads Info in the same way, with the same 284 and link value.
                   f.cbLink_File.Checked = True
                   Assert.Same(file.Image, info.Image)
                   Assert.Equal(file.iYShift - 284 + 4, info.iYShift)
                   Assert.False(f.GroupBox13.Enabled)
                   f.cbLink_File.Checked = False
                   Assert.True(f.cbLink_Info.Enabled)
                   UI.Close(f)
               End Sub)
    End Sub

    <Fact>
    Sub PreviewSwitchesSidesAndAClickedScreenOpensItsTab()
        UI.Run(Sub()
                   Dim f = UI.NewMain()
                   ' Side B shows the File and Info previews and hides Logo.
                   f.rbSideB.Checked = True
                   Assert.True(f.pbFile.Visible And f.pbInfo.Visible And Not f.pbLogo.Visible)
                   f.rbGBA.Checked = True
                   Assert.True(f.pbGBA.Visible And Not f.pbFile.Visible)
                   ' Opening tab 1 switches the preview back to side A, and opening tab 3 switches
                   ' it to side B.
                   f.TabControl1.SelectedIndex = 1
                   Assert.True(f.rbSideA.Checked And f.pbIcon.Visible And Not f.pbGBA.Visible)
                   f.TabControl1.SelectedIndex = 3
                   Assert.True(f.rbSideB.Checked)
                   ' Clicking a preview opens that screen's tab, and for GBA also selects the GBA
                   ' preview option.
                   UI.Click(f, "pbLogo_Click", f.pbLogo)
                   Assert.Same(f.tbLogoScreen, f.TabControl1.SelectedTab)
                   UI.Click(f, "pbGBA_Click", f.pbGBA)
                   Assert.Same(f.tbGBA, f.TabControl1.SelectedTab)
                   Assert.True(f.rbGBA.Checked)
                   UI.Close(f)
               End Sub)
    End Sub
End Class
