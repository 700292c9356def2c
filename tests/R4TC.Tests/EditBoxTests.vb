Imports R4TC

Public Class EditBoxTests

    ''' <summary>
    ''' Builds a left-button, single-click mouse event at the given point with zero wheel delta, as
    ''' the pbFileV handlers expect.
    ''' </summary>
    Private Shared Function Mouse(ByVal x As Integer, ByVal y As Integer) As MouseEventArgs
        Return New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)
    End Function

    ''' <summary>
    ''' Dragging from (100,100) to (130,100) should move the picture 30 pixels right and leave Y
    ''' alone. With the bShift flag set, dragging 20 pixels upward should instead raise Scale by 2.
    ''' </summary>
    <Fact>
    Sub DragInTheEditBoxMovesThePictureAndShiftDragScalesIt()
        UI.Run(Sub()
                   Dim f = UI.NewMain()
                   UI.Invoke(f, "loadImgToPB", "file", UI.Picture(128, 96, Color.Red))
                   UI.Invoke(f, "redrawPB", "file")
                   Dim ds As ZimG2 = UI.Field(f, "dsFile")
                   ' Shift and scale are taken before any drag so the expectations below are
                   ' relative to wherever the picture was drawn.
                   Dim x0 = ds.iXShift, y0 = ds.iYShift, s0 = ds.Scale

                   ' QuickDraw stays on only between MouseDown and MouseUp.
                   UI.Invoke(f, "pbFileV_MouseDown", f.pbFileV, Mouse(100, 100))
                   Assert.True(ds.QuickDraw)
                   UI.Invoke(f, "pbFileV_MouseMove", f.pbFileV, Mouse(130, 100))
                   UI.Invoke(f, "pbFileV_MouseUp", f.pbFileV, Mouse(130, 100))
                   Assert.False(ds.QuickDraw)
                   Assert.Equal("X:" & (x0 + 30) & vbNewLine & "Y:" & y0, f.lblShift_File.Text)
                   ' Five pixels inside the moved picture's top-left corner must be red, so the
                   ' redraw used the new shift.
                   Assert.Equal(Color.Red.ToArgb, DirectCast(f.pbFileV.Image, Bitmap).GetPixel(x0 + 30 + 5, y0 + 5).ToArgb)

                   ' Sets the private bShift flag directly through reflection, so the next drag
                   ' takes the scaling path.
                   f.GetType.GetField("bShift", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(f, True)
                   UI.Invoke(f, "pbFileV_MouseDown", f.pbFileV, Mouse(100, 100))
                   UI.Invoke(f, "pbFileV_MouseMove", f.pbFileV, Mouse(100, 80))
                   UI.Invoke(f, "pbFileV_MouseUp", f.pbFileV, Mouse(100, 80))
                   ' Compared to three decimal places, since Scale is a Double.
                   Assert.Equal(s0 + 2, ds.Scale, 3)
                   UI.Close(f)
               End Sub)
    End Sub
End Class
