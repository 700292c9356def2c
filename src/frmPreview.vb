''' <summary>
''' Shows the four screens that the main window hands in. Its two radio buttons switch between the
''' Logo and Icon screens and the File and Info screens, as the main window's rbSideA and rbSideB do.
''' </summary>
Friend Class frmPreview

    Private Sub rbSide_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSideA.CheckedChanged, rbSideB.CheckedChanged
        pbLogo.Visible = rbSideA.Checked
        pbIcon.Visible = rbSideA.Checked
        pbFile.Visible = Not rbSideA.Checked
        pbInfo.Visible = Not rbSideA.Checked
    End Sub

End Class
