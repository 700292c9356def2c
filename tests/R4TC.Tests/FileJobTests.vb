Imports R4TC
Imports System.IO

''' <summary>Jobs 16 to 19, 21, 23 and 24 of the job list, through the main window's own handlers.</summary>
Public Class FileJobTests

    ''' <summary>
    ''' The BMP format keeps bits per pixel as a 16-bit value at byte 28, in the info header after
    ''' the 14-byte file header.
    ''' </summary>
    Private Shared Function BitsPerPixel(ByVal bmp As String) As Integer
        Return BitConverter.ToInt16(File.ReadAllBytes(bmp), 28)
    End Function

    <Fact>
    Sub ExportWritesTheFileSetForTheDepthAndStyleAndPromptsBeforeOverwriting()
        ' The answers after the lambda are used in order. OK accepts the folder dialog, and the
        ' six No answers refuse the six overwrite prompts of the second export.
        UI.Run(Sub()
                   Dim f = UI.NewMain()
                   Dim dir = UI.Folder()
                   UI.Invoke(f, "loadImgToPB", "gba", UI.Picture(64, 48, Color.Red))
                   ' Presetting SelectedPath lets the accepted dialog put this folder into
                   ' txtExportPath.
                   f.FolderDialog.SelectedPath = dir
                   UI.Click(f, "Button3_Click", f.Button3)
                   Assert.Equal(dir, f.txtExportPath.Text)
                   f.cbExportBit.SelectedIndex = 2
                   f.rbPrevStyle2.Checked = True
                   UI.Click(f, "btnExport_Click", f.btnExport)
                   ' With GBA export checked, seven files are written. The ordinal sort puts the
                   ' upper-case "Preview.png" first.
                   Assert.Equal({"Preview.png", "bckgrd_1.bmp", "bckgrd_2.bmp", "gbaframe.bmp", "icons.bmp", "logo.bmp", "theme.ini"},
                                Directory.GetFiles(dir).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n, StringComparer.Ordinal))
                   Using png = Image.FromFile(Path.Combine(dir, "Preview.png"))
                       ' Preview style 2 gives 588x508. Style 1, further down, gives 515x387.
                       Assert.Equal(New Size(588, 508), png.Size)
                   End Using
                   ' Boxes records each message as caption and text joined by "|".
                   Assert.Equal("Export|Export completed.", UI.Boxes.Last)

                   ' Again: every file already there is asked about; No keeps it.
                   Dim before = File.ReadAllBytes(Path.Combine(dir, "logo.bmp"))
                   ' Depth index 0 would produce different bitmaps, so an unchanged logo.bmp below
                   ' proves that the No answer kept the old file.
                   f.cbExportBit.SelectedIndex = 0
                   UI.Boxes.Clear()
                   UI.Click(f, "btnExport_Click", f.btnExport)
                   Assert.Equal(6, UI.Boxes.Where(Function(b) b.StartsWith("Confirm|This file is already exists, overwrite?")).Count)
                   Assert.Equal(before, File.ReadAllBytes(Path.Combine(dir, "logo.bmp")))

                   ' A fresh empty folder means no overwrite prompts here.
                   Dim dir2 = UI.Folder()
                   f.txtExportPath.Text = dir2
                   ' With GBA export unchecked, gbaframe.bmp is not written. Depth index 0, still
                   ' selected, gives a 24-bit icons.bmp.
                   f.cbExptGBA.Checked = False
                   f.rbPrevStyle1.Checked = True
                   UI.Click(f, "btnExport_Click", f.btnExport)
                   Assert.False(File.Exists(Path.Combine(dir2, "gbaframe.bmp")))
                   Assert.Equal(24, BitsPerPixel(Path.Combine(dir2, "icons.bmp")))
                   Using png = Image.FromFile(Path.Combine(dir2, "Preview.png"))
                       Assert.Equal(New Size(515, 387), png.Size)
                   End Using

                   ' A path of only spaces counts as no location and is refused with a message.
                   f.txtExportPath.Text = "  "
                   UI.Click(f, "btnExport_Click", f.btnExport)
                   Assert.Equal("Export|Please select an export location first!", UI.Boxes.Last)
                   UI.Close(f)
               End Sub, DialogResult.OK, DialogResult.No, DialogResult.No, DialogResult.No, DialogResult.No, DialogResult.No, DialogResult.No)
    End Sub

    <Fact>
    Sub ImportReadsTheExportedThemeAndReportsAMissingBitmap()
        ' The folder is created outside both runs, so the second run imports what the first one
        ' exported.
        Dim dir = UI.Folder()
        UI.Run(Sub()
                   Dim f = UI.NewMain()
                   ' Colour 05 is set to red as rrggbb text, so the import can be checked for
                   ' bringing it back.
                   UI.Invoke(f, "loadR4Setting", "Color05", "ff0000")
                   f.txtTitle.Text = "Sunset"
                   ' Fitted to the screen, the 128x64 picture leaves white bands above and below.
                   UI.Invoke(f, "loadImgToPB", "logo", UI.Picture(128, 64, Color.Red))
                   UI.Invoke(f, "redrawPB", "logo")
                   f.txtExportPath.Text = dir
                   ' Exports the DS theme files into the shared folder.
                   UI.Click(f, "btnExDS_Click", f.btnExDS)
                   UI.Close(f)
               End Sub)
        ' Removing icons.bmp makes the import hit a missing bitmap.
        File.Delete(Path.Combine(dir, "icons.bmp"))
        UI.Run(Sub()
                   Dim f = UI.NewMain()
                   ' Left changed before the import, which resets it all.
                   UI.Invoke(f, "loadImgToPB", "logo", UI.Picture(300, 200, Color.Blue, ".jpg"))
                   f.tBarLogo.Value = 1470
                   f.FolderDialog.SelectedPath = dir
                   ' The Yes answer accepts the reset prompt that starts the import.
                   UI.Click(f, "btnImport_Click_1", f.btnImport)
                   ' The reset cleared the logo's path, scale and shift, even though a picture and
                   ' a new tBarLogo value were set before it.
                   Assert.Equal("", f.txtImgPath_Logo.Text)
                   Assert.Equal("100%", f.lblScale_Logo.Text)
                   Assert.Equal("X:0" & vbNewLine & "Y:0", f.lblShift_Logo.Text)
                   ' Column 128 is compared red-or-not over all 192 rows, so the white bands of
                   ' the exported logo must reappear in the same place.
                   Using logo As New Bitmap(Path.Combine(dir, "logo.bmp"))
                       For y = 0 To 191
                           Assert.Equal(ScreenJobTests.IsRed(logo.GetPixel(128, y)), ScreenJobTests.IsRed(DirectCast(f.pbLogoV.Image, Bitmap).GetPixel(128, y)))
                       Next
                   End Using
                   Assert.Equal(Color.Red.ToArgb, f.lbl05.BackColor.ToArgb)
                   ' The imported colour reaches both the label and the dsFile screen's
                   ' Label05Color.
                   Assert.Equal(Color.Red.ToArgb, DirectCast(UI.Field(f, "dsFile"), clsBK1).Label05Color.ToArgb)
                   Assert.Equal("Sunset", f.txtTitle.Text)
                   Assert.NotNull(DirectCast(UI.Field(f, "dsLogo"), ZimG2).Image)
                   ' The missing icons.bmp is reported as an error, and the import still goes on
                   ' to "Import complete."
                   Assert.Equal({"Confirm|Reset all settings?", "DialogForm", "Error|Cannot find 'icons.bmp' for Icon screen.", "Import|Import complete."}, UI.Boxes)
                   UI.Close(f)
               End Sub, DialogResult.Yes)
    End Sub

    <Fact>
    Sub ProjectSavedIsLoadedBackAndAnOldProjectIsRefused()
        ' Each run uses its own fresh folder for the project file.
        Dim proj = Path.Combine(UI.Folder(), "theme.r4tca")
        Dim pic = UI.Picture(128, 64, Color.Red)
        UI.Run(Sub()
                   Dim f = UI.NewMain()
                   UI.Invoke(f, "loadImgToPB", "file", pic)
                   UI.Invoke(f, "redrawPB", "file")
                   ' The expected shift of X:0, Y:64 matches bottom-centring a picture drawn 256
                   ' wide and 128 high on a 192-high screen: 192 − 128 = 64.
                   UI.Click(f, "btnBottomCenter_File_Click", f.btnBottomCenter_File)
                   UI.Invoke(f, "loadR4Setting", "Color12", "123456")
                   f.txtAuthor.Text = "Ann"
                   f.cbCrop_Ico02.Checked = False
                   f.cbMask_GBA.Checked = True
                   ' UI.FilePath is handed to the save dialog, and later to the open dialog.
                   UI.FilePath = proj
                   UI.Click(f, "btnSaveProj_Click", f.btnSaveProj)
                   Assert.Equal("R4TC|Project saved:" & vbCrLf & proj, UI.Boxes.Last)
                   ' Saving leaves the form's own options as they were.
                   Assert.True(f.cbMask_GBA.Checked)
                   UI.Close(f)
               End Sub)
        UI.Run(Sub()
                   Dim f = UI.NewMain()
                   UI.FilePath = proj
                   UI.Click(f, "btnLoadProj_Click", f.btnLoadProj)
                   Assert.Equal("R4TC|Project loaded:" & vbCrLf & proj, UI.Boxes.Last)
                   ' The loaded project points back at the same picture file.
                   Assert.Equal(pic, f.txtImgPath_File.Text)
                   Assert.Equal("X:0" & vbNewLine & "Y:64", f.lblShift_File.Text)
                   Assert.Equal("Ann", f.txtAuthor.Text)
                   Assert.Equal(Color.FromArgb(&H12, &H34, &H56).ToArgb, f.lbl12.BackColor.ToArgb)
                   ' Or fails the assertion if either the checkbox or dsIcon's CropMediaIcon came
                   ' back True.
                   Assert.False(f.cbCrop_Ico02.Checked Or DirectCast(UI.Field(f, "dsIcon"), clsIcon).CropMediaIcon)
                   Assert.True(DirectCast(UI.Field(f, "dsGBA"), ZimG2).IsDrawMask)

                   UI.Boxes.Clear()
                   ' Only the extension differs from the saved project. The first message is the
                   ' old-version refusal.
                   UI.Invoke(f, "loadProj", Path.ChangeExtension(proj, ".r4tc"))
                   Assert.StartsWith("R4TC|This file is old version", UI.Boxes(0))
                   UI.Close(f)
               End Sub)
    End Sub

    <Fact>
    Sub NewThemeResetsOnlyWhenConfirmed()
        UI.Run(Sub()
                   Dim f = UI.NewMain()
                   f.txtTitle.Text = "Mine"
                   ' The first prompt is answered No and keeps the title. The second is answered
                   ' Yes and restores the default title.
                   UI.Click(f, "btnNewTheme_Click", f.btnNewTheme)
                   Assert.Equal("Mine", f.txtTitle.Text)
                   UI.Click(f, "btnNewTheme_Click", f.btnNewTheme)
                   Assert.Equal("Theme title", f.txtTitle.Text)
                   Assert.Equal({"Confirm|Reset all settings?", "Confirm|Reset all settings?"}, UI.Boxes)
                   UI.Close(f)
               End Sub, DialogResult.No, DialogResult.Yes)
    End Sub

    <Fact>
    Sub AboutOpensFromTheButtonAndTheMenu()
        UI.Run(Sub()
                   Dim f = UI.NewMain()
                   UI.Click(f, "Button1_Click", f.Button1)
                   ' A shown form is recorded in Boxes by its name.
                   Assert.Equal({"frmAbout"}, UI.Boxes)
                   ' Let the answering timer see the box gone before it is shown again.
                   For i = 1 To 5 : Threading.Thread.Sleep(60) : Application.DoEvents() : Next
                   f.mnuAbout.PerformClick()
                   Assert.Equal({"frmAbout", "frmAbout"}, UI.Boxes)
                   ' The About label shows the main assembly's version after the word "Version".
                   Assert.Equal("Version " & GetType(frmMainGallanex).Assembly.GetName.Version.ToString, R4TC.My.MyProject.Forms.frmAbout.lblVersion.Text)
                   UI.Close(f)
               End Sub)
    End Sub

    <Fact>
    Sub DonateLinkGoesAsFarAsProcessStart()
        UI.Run(Sub()
                   Dim f = UI.NewMain()
                   Try
                       ' Exceptions thrown inside a handler called through reflection arrive
                       ' wrapped in TargetInvocationException. If none is thrown, the test passes
                       ' without the check.
                       UI.Invoke(f, "link_pay_LinkClicked", f.link_pay, Nothing)
                   Catch ex As Reflection.TargetInvocationException
                       ' No web browser here: the failure comes from Process.Start itself.
                       Assert.Contains("System.Diagnostics.Process.Start", ex.InnerException.StackTrace)
                   End Try
                   UI.Close(f)
               End Sub)
    End Sub

    <Fact>
    Sub ClosingAsksAndStoresTheExportOptions()
        UI.Run(Sub()
                   Dim f = UI.NewMain()
                   f.cbExportBit.SelectedIndex = 2
                   f.rbPrevStyle2.Checked = True
                   f.cbExptINI.Checked = False
                   f.txtLinkValue.Text = ""
                   ' The No answer cancels the exit, so the form is not disposed, yet the export
                   ' options below are already stored.
                   f.Close()
                   Assert.False(f.IsDisposed)
                   Assert.Equal("Confirm|Are you sure you want to exit the programme?", UI.Boxes(0))
                   Assert.Equal(2, R4TC.My.MySettings.Default.ExportColorDepth)
                   ' rbPrevStyle2 is stored as preview style 1.
                   Assert.Equal(1, R4TC.My.MySettings.Default.ExportPreviewStyle)
                   Assert.False(R4TC.My.MySettings.Default.ExportINI)
                   ' Resetting the settings keeps the changed values out of later tests.
                   R4TC.My.MySettings.Default.Reset()
                   UI.Close(f)
               End Sub, DialogResult.No)
    End Sub
End Class
