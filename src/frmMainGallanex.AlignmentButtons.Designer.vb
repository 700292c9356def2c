Partial Class frmMainGallanex
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnBottomRight_Ico02 As System.Windows.Forms.Button
    Friend WithEvents btnBottomCenter_Ico02 As System.Windows.Forms.Button
    Friend WithEvents btnBottomLeft_Ico02 As System.Windows.Forms.Button
    Friend WithEvents btnMiddleRight_Ico02 As System.Windows.Forms.Button
    Friend WithEvents btnMiddleCenter_Ico02 As System.Windows.Forms.Button
    Friend WithEvents btnMiddleLeft_Ico02 As System.Windows.Forms.Button
    Friend WithEvents btnTopRight_Ico02 As System.Windows.Forms.Button
    Friend WithEvents btnTopCenter_Ico02 As System.Windows.Forms.Button
    Friend WithEvents btnTopLeft_Ico02 As System.Windows.Forms.Button
    Friend WithEvents cbCrop_Ico03 As System.Windows.Forms.CheckBox
    Friend WithEvents btnBottomRight_Ico03 As System.Windows.Forms.Button
    Friend WithEvents btnBottomCenter_Ico03 As System.Windows.Forms.Button
    Friend WithEvents btnBottomLeft_Ico03 As System.Windows.Forms.Button
    Friend WithEvents btnMiddleRight_Ico03 As System.Windows.Forms.Button
    Friend WithEvents btnMiddleCenter_Ico03 As System.Windows.Forms.Button
    Friend WithEvents btnMiddleLeft_Ico03 As System.Windows.Forms.Button
    Friend WithEvents btnTopRight_Ico03 As System.Windows.Forms.Button
    Friend WithEvents btnTopCenter_Ico03 As System.Windows.Forms.Button
    Friend WithEvents btnTopLeft_Ico03 As System.Windows.Forms.Button
    Friend WithEvents btnBottomRight_Icon As System.Windows.Forms.Button
    Friend WithEvents btnBottomCenter_Icon As System.Windows.Forms.Button
    Friend WithEvents btnBottomLeft_Icon As System.Windows.Forms.Button
    Friend WithEvents btnMidRight_Icon As System.Windows.Forms.Button
    Friend WithEvents btnMidCenter_Icon As System.Windows.Forms.Button
    Friend WithEvents btnMidLeft_Icon As System.Windows.Forms.Button
    Friend WithEvents btnTopRight_Icon As System.Windows.Forms.Button
    Friend WithEvents btnTopCenter_Icon As System.Windows.Forms.Button
    Friend WithEvents btnTopLeft_Icon As System.Windows.Forms.Button
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents btnTopLeft_Logo As System.Windows.Forms.Button
    Friend WithEvents btnBottomRight_Logo As System.Windows.Forms.Button
    Friend WithEvents btnTopCenter_Logo As System.Windows.Forms.Button
    Friend WithEvents btnBottomCenter_Logo As System.Windows.Forms.Button
    Friend WithEvents btnTopRight_Logo As System.Windows.Forms.Button
    Friend WithEvents btnBottomLeft_Logo As System.Windows.Forms.Button
    Friend WithEvents btnMidLeft_Logo As System.Windows.Forms.Button
    Friend WithEvents btnMidRight_Logo As System.Windows.Forms.Button
    Friend WithEvents btnMidCenter_Logo As System.Windows.Forms.Button
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents btnTopLeft_File As System.Windows.Forms.Button
    Friend WithEvents btnBottomRight_File As System.Windows.Forms.Button
    Friend WithEvents btnTopCenter_File As System.Windows.Forms.Button
End Class
