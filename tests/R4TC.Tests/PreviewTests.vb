Imports R4TC

Public Class PreviewTests

    <Fact>
    Sub PreviewWindowShowsTheScreensAndSwitchesSides()
        UI.Run(Sub()
                   Dim f = UI.NewMain()
                   ' Colour 00 is set to red before opening the preview, so the drawn title text
                   ' can be told apart.
                   UI.Invoke(f, "loadR4Setting", "Color00", "ff0000")
                   f.PreviewWindowToolStripMenuItem.PerformClick()
                   ' Single requires that exactly one preview window is open.
                   Dim p As frmPreview = Application.OpenForms.OfType(Of frmPreview).Single
                   Dim logo As Bitmap = p.pbLogo.Image
                   Assert.Equal(New Size(256, 192), logo.Size)
                   Dim red = 0
                   ' Counts strongly red pixels (R above 200, G below 80) in the logo screen's
                   ' bottom-right area, x 133–255 and y 172–191.
                   For x = 133 To 255 : For y = 172 To 191
                           If logo.GetPixel(x, y).R > 200 And logo.GetPixel(x, y).G < 80 Then red += 1
                       Next : Next
                   Assert.True(red > 20, "the title text is drawn in the changed colour")
                   Assert.True(p.pbLogo.Visible And p.pbIcon.Visible And Not p.pbFile.Visible)
                   ' Side B shows the file and info screens and hides logo and icon. Side A
                   ' reverses this.
                   p.rbSideB.Checked = True
                   Assert.True(p.pbFile.Visible And p.pbInfo.Visible And Not p.pbLogo.Visible And Not p.pbIcon.Visible)
                   Assert.Equal(New Size(256, 192), p.pbInfo.Image.Size)
                   p.rbSideA.Checked = True
                   Assert.True(p.pbLogo.Visible And Not p.pbInfo.Visible)
                   UI.Close(f)
               End Sub)
    End Sub
End Class
