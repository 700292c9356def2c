Imports R4TC

''' <summary>
''' Checks the main window's state right after Load, and the fitting of a first loaded picture.
''' </summary>
Public Class StartTests

    <Fact>
    Sub StartOpensTheWindowWithEveryScreenDrawn()
        UI.Run(Sub()
                   Dim f = UI.NewMain()
                   ' All ten previews, both the screens and their V copies, are drawn at 256x192
                   ' during Load.
                   For Each pb In {f.pbLogo, f.pbIcon, f.pbFile, f.pbInfo, f.pbGBA, f.pbLogoV, f.pbIconV, f.pbFileV, f.pbInfoV, f.pbGBAV}
                       Assert.Equal(New Size(256, 192), pb.Image.Size)
                   Next
                   Assert.Equal("Your name", f.txtAuthor.Text)
                   Assert.Equal(1, f.cbSizeMGBA.SelectedIndex)
                   ' Side A, showing Logo and Icon, is the starting preview.
                   Assert.True(f.pbLogo.Visible And f.pbIcon.Visible And Not f.pbFile.Visible And Not f.pbGBA.Visible)
                   Assert.Equal(Color.Aqua.ToArgb, f.lbl10.BackColor.ToArgb)
                   UI.Close(f)
               End Sub)
        ' Boxes is cleared when each run starts. The one window answered is the exit question that
        ' UI.Close answers Yes.
        Assert.Equal(1, UI.Boxes.Count)
    End Sub

    <Fact>
    Sub LoadedPictureLandsFittedAndCentred()
        UI.Run(Sub()
                   Dim f = UI.NewMain()
                   ' A 512x256 picture halves to 256x128: X shift 0 and Y shift (192 − 128) / 2 =
                   ' 32.
                   UI.Invoke(f, "loadImgToPB", "logo", UI.Picture(512, 256, Color.Red))
                   UI.Invoke(f, "redrawPB", "logo")
                   Dim ds As ZimG2 = UI.Field(f, "dsLogo")
                   Assert.Equal(50.0, ds.Scale)
                   Assert.Equal(0, ds.iXShift)
                   Assert.Equal(32, ds.iYShift)
                   Dim shown As Bitmap = f.pbLogoV.Image
                   ' Row 20 lies above the picture's rows 32 to 159 and row 170 lies below them,
                   ' so both stay white.
                   Assert.Equal(Color.White.ToArgb, shown.GetPixel(128, 20).ToArgb)
                   Assert.Equal(Color.Red.ToArgb, shown.GetPixel(128, 96).ToArgb)
                   Assert.Equal(Color.White.ToArgb, shown.GetPixel(128, 170).ToArgb)
                   UI.Close(f)
               End Sub)
    End Sub
End Class
