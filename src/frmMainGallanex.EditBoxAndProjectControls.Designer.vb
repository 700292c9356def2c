Partial Class frmMainGallanex
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnBottomCenter_File As System.Windows.Forms.Button
    Friend WithEvents btnTopRight_File As System.Windows.Forms.Button
    Friend WithEvents btnBottomLeft_File As System.Windows.Forms.Button
    Friend WithEvents btnMidLeft_File As System.Windows.Forms.Button
    Friend WithEvents btnMidRight_File As System.Windows.Forms.Button
    Friend WithEvents btnMidCenter_File As System.Windows.Forms.Button
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents btnTopLeft_Info As System.Windows.Forms.Button
    Friend WithEvents btnBottomRight_Info As System.Windows.Forms.Button
    Friend WithEvents btnTopCenter_Info As System.Windows.Forms.Button
    Friend WithEvents btnBottomCenter_Info As System.Windows.Forms.Button
    Friend WithEvents btnTopRight_Info As System.Windows.Forms.Button
    Friend WithEvents btnBottomLeft_Info As System.Windows.Forms.Button
    Friend WithEvents btnMidLeft_Info As System.Windows.Forms.Button
    Friend WithEvents btnMidRight_Info As System.Windows.Forms.Button
    Friend WithEvents btnMidCenter_Info As System.Windows.Forms.Button
    Friend WithEvents tbGBA As System.Windows.Forms.TabPage
    Friend WithEvents tbExport As System.Windows.Forms.TabPage
    Friend WithEvents tBarLogo As System.Windows.Forms.TrackBar
    Friend WithEvents pbLogoV As System.Windows.Forms.PictureBox
    Friend WithEvents pbIconV As System.Windows.Forms.PictureBox
    Friend WithEvents pbFileV As System.Windows.Forms.PictureBox
    Friend WithEvents pbInfoV As System.Windows.Forms.PictureBox
    Friend WithEvents tBarInfo As System.Windows.Forms.TrackBar
    Friend WithEvents tBarIcon As System.Windows.Forms.TrackBar
    Friend WithEvents tBarFile As System.Windows.Forms.TrackBar
    Friend WithEvents txtImgPath_Logo As System.Windows.Forms.TextBox
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnLoadImg_Logo As System.Windows.Forms.Button
    Friend WithEvents btnClearImg_Logo As System.Windows.Forms.Button
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents btnSaveProj As System.Windows.Forms.Button
    Friend WithEvents PreviewWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnLoadProj As System.Windows.Forms.Button
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents btnLoadImg_Icon As System.Windows.Forms.Button
    Friend WithEvents btnClearImg_Icon As System.Windows.Forms.Button
    Friend WithEvents txtImgPath_Icon As System.Windows.Forms.TextBox
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
End Class
