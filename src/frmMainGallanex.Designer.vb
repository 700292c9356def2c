Partial Class frmMainGallanex
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainGallanex))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuLang = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEng = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTChi = New System.Windows.Forms.ToolStripMenuItem
        Me.PreviewWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.pbLogo = New System.Windows.Forms.PictureBox
        Me.pbIcon = New System.Windows.Forms.PictureBox
        Me.pbFile = New System.Windows.Forms.PictureBox
        Me.pbInfo = New System.Windows.Forms.PictureBox
        Me.pbGBA = New System.Windows.Forms.PictureBox
        Me.rbSideA = New System.Windows.Forms.RadioButton
        Me.rbSideB = New System.Windows.Forms.RadioButton
        Me.rbGBA = New System.Windows.Forms.RadioButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.link_pay = New System.Windows.Forms.LinkLabel
        Me.tbLogoScreen = New System.Windows.Forms.TabPage
        Me.tbIconScreen = New System.Windows.Forms.TabPage
        Me.tbFileScreen = New System.Windows.Forms.TabPage
        Me.tbInfoScreen = New System.Windows.Forms.TabPage
        Me.tbGBA = New System.Windows.Forms.TabPage
        Me.tbExport = New System.Windows.Forms.TabPage
        Me.pbLogoV = New System.Windows.Forms.PictureBox
        Me.sbYShift_Logo = New System.Windows.Forms.VScrollBar
        Me.sbXShift_Logo = New System.Windows.Forms.HScrollBar
        Me.lblShiftInfo_Logo = New System.Windows.Forms.Label
        Me.lblShift_Logo = New System.Windows.Forms.Label
        Me.lblScaleInfo_Logo = New System.Windows.Forms.Label
        Me.lblScale_Logo = New System.Windows.Forms.Label
        Me.pnEdit_Logo = New System.Windows.Forms.Panel
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.TabPage13 = New System.Windows.Forms.TabPage
        Me.cbLink_Logo = New System.Windows.Forms.CheckBox
        Me.gpImg_Logo = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtImgPath_Logo = New System.Windows.Forms.TextBox
        Me.btnLoadImg_Logo = New System.Windows.Forms.Button
        Me.btnClearImg_Logo = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbSizeMLogo = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblBG_Logo = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.sbScale_Logo = New System.Windows.Forms.HScrollBar
        Me.tBarLogo = New System.Windows.Forms.TrackBar
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.btnTopLeft_Logo = New System.Windows.Forms.Button
        Me.btnTopCenter_Logo = New System.Windows.Forms.Button
        Me.btnTopRight_Logo = New System.Windows.Forms.Button
        Me.btnMidLeft_Logo = New System.Windows.Forms.Button
        Me.btnMidCenter_Logo = New System.Windows.Forms.Button
        Me.btnMidRight_Logo = New System.Windows.Forms.Button
        Me.btnBottomLeft_Logo = New System.Windows.Forms.Button
        Me.btnBottomCenter_Logo = New System.Windows.Forms.Button
        Me.btnBottomRight_Logo = New System.Windows.Forms.Button
        Me.cbMask_Logo = New System.Windows.Forms.CheckBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.lblMask_Logo = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.sbMaskTrans_Logo = New System.Windows.Forms.HScrollBar
        Me.Label68 = New System.Windows.Forms.Label
        Me.lblMaskTrans_Logo = New System.Windows.Forms.Label
        Me.pbIconV = New System.Windows.Forms.PictureBox
        Me.sbYShift_Icon = New System.Windows.Forms.VScrollBar
        Me.sbXShift_Icon = New System.Windows.Forms.HScrollBar
        Me.lblShiftInfo_Icon = New System.Windows.Forms.Label
        Me.lblShift_Icon = New System.Windows.Forms.Label
        Me.lblScaleInfo_Icon = New System.Windows.Forms.Label
        Me.lblScale_Icon = New System.Windows.Forms.Label
        Me.pnEdit_Icon = New System.Windows.Forms.Panel
        Me.TabControl3 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.TabPage14 = New System.Windows.Forms.TabPage
        Me.cbLink_Icon = New System.Windows.Forms.CheckBox
        Me.gpImg_Icon = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtImgPath_Icon = New System.Windows.Forms.TextBox
        Me.btnLoadImg_Icon = New System.Windows.Forms.Button
        Me.btnClearImg_Icon = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.cbSizeMIcon = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblBG_Icon = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.sbScale_Icon = New System.Windows.Forms.HScrollBar
        Me.tBarIcon = New System.Windows.Forms.TrackBar
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.btnTopLeft_Icon = New System.Windows.Forms.Button
        Me.btnTopCenter_Icon = New System.Windows.Forms.Button
        Me.btnTopRight_Icon = New System.Windows.Forms.Button
        Me.btnMidLeft_Icon = New System.Windows.Forms.Button
        Me.btnMidCenter_Icon = New System.Windows.Forms.Button
        Me.btnMidRight_Icon = New System.Windows.Forms.Button
        Me.btnBottomLeft_Icon = New System.Windows.Forms.Button
        Me.btnBottomCenter_Icon = New System.Windows.Forms.Button
        Me.btnBottomRight_Icon = New System.Windows.Forms.Button
        Me.cbMask_Icon = New System.Windows.Forms.CheckBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.lblMask_Icon = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.sbMaskTrans_Icon = New System.Windows.Forms.HScrollBar
        Me.Label65 = New System.Windows.Forms.Label
        Me.lblMaskTrans_Icon = New System.Windows.Forms.Label
        Me.pbFileV = New System.Windows.Forms.PictureBox
        Me.sbYShift_File = New System.Windows.Forms.VScrollBar
        Me.sbXShift_File = New System.Windows.Forms.HScrollBar
        Me.lblShiftInfo_File = New System.Windows.Forms.Label
        Me.lblShift_File = New System.Windows.Forms.Label
        Me.lblScaleInfo_File = New System.Windows.Forms.Label
        Me.lblScale_File = New System.Windows.Forms.Label
        Me.pnEdit_File = New System.Windows.Forms.Panel
        Me.TabControl4 = New System.Windows.Forms.TabControl
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.TabPage15 = New System.Windows.Forms.TabPage
        Me.cbLink_File = New System.Windows.Forms.CheckBox
        Me.gpImg_File = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtImgPath_File = New System.Windows.Forms.TextBox
        Me.btnLoadImg_File = New System.Windows.Forms.Button
        Me.btnClearImg_File = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.cbSizeMFile = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblBG_File = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.sbScale_File = New System.Windows.Forms.HScrollBar
        Me.tBarFile = New System.Windows.Forms.TrackBar
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.btnTopLeft_File = New System.Windows.Forms.Button
        Me.btnTopCenter_File = New System.Windows.Forms.Button
        Me.btnTopRight_File = New System.Windows.Forms.Button
        Me.btnMidLeft_File = New System.Windows.Forms.Button
        Me.btnMidCenter_File = New System.Windows.Forms.Button
        Me.btnMidRight_File = New System.Windows.Forms.Button
        Me.btnBottomLeft_File = New System.Windows.Forms.Button
        Me.btnBottomCenter_File = New System.Windows.Forms.Button
        Me.btnBottomRight_File = New System.Windows.Forms.Button
        Me.cbMask_File = New System.Windows.Forms.CheckBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.lblMask_File = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.sbMaskTrans_File = New System.Windows.Forms.HScrollBar
        Me.Label58 = New System.Windows.Forms.Label
        Me.lblMaskTrans_File = New System.Windows.Forms.Label
        Me.pbInfoV = New System.Windows.Forms.PictureBox
        Me.sbYShift_Info = New System.Windows.Forms.VScrollBar
        Me.sbXShift_Info = New System.Windows.Forms.HScrollBar
        Me.lblShiftInfo_Info = New System.Windows.Forms.Label
        Me.lblShift_Info = New System.Windows.Forms.Label
        Me.lblScaleInfo_Info = New System.Windows.Forms.Label
        Me.lblScale_Info = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TabControl5 = New System.Windows.Forms.TabControl
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.cbLink_Info = New System.Windows.Forms.CheckBox
        Me.gpImg_Info = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtImgPath_Info = New System.Windows.Forms.TextBox
        Me.btnLoadImg_Info = New System.Windows.Forms.Button
        Me.btnClearImg_Info = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.cbSizeMInfo = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.lblBG_Info = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.sbScale_Info = New System.Windows.Forms.HScrollBar
        Me.tBarInfo = New System.Windows.Forms.TrackBar
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.btnTopLeft_Info = New System.Windows.Forms.Button
        Me.btnTopCenter_Info = New System.Windows.Forms.Button
        Me.btnTopRight_Info = New System.Windows.Forms.Button
        Me.btnMidLeft_Info = New System.Windows.Forms.Button
        Me.btnMidCenter_Info = New System.Windows.Forms.Button
        Me.btnMidRight_Info = New System.Windows.Forms.Button
        Me.btnBottomLeft_Info = New System.Windows.Forms.Button
        Me.btnBottomCenter_Info = New System.Windows.Forms.Button
        Me.btnBottomRight_Info = New System.Windows.Forms.Button
        Me.cbMask_Info = New System.Windows.Forms.CheckBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.lblMask_Info = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.sbMaskTrans_Info = New System.Windows.Forms.HScrollBar
        Me.Label62 = New System.Windows.Forms.Label
        Me.lblMaskTrans_Info = New System.Windows.Forms.Label
        Me.pbGBAV = New System.Windows.Forms.PictureBox
        Me.sbYShift_GBA = New System.Windows.Forms.VScrollBar
        Me.sbXShift_GBA = New System.Windows.Forms.HScrollBar
        Me.lblShiftInfo_GBA = New System.Windows.Forms.Label
        Me.lblShift_GBA = New System.Windows.Forms.Label
        Me.lblScaleInfo_GBA = New System.Windows.Forms.Label
        Me.lblScale_GBA = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TabControl6 = New System.Windows.Forms.TabControl
        Me.TabPage18 = New System.Windows.Forms.TabPage
        Me.TabPage17 = New System.Windows.Forms.TabPage
        Me.gpImg_GBA = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtImgPath_GBA = New System.Windows.Forms.TextBox
        Me.btnLoadImg_GBA = New System.Windows.Forms.Button
        Me.btnClearImg_GBA = New System.Windows.Forms.Button
        Me.Label78 = New System.Windows.Forms.Label
        Me.cbSizeMGBA = New System.Windows.Forms.ComboBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.lblBG_GBA = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.sbScale_GBA = New System.Windows.Forms.HScrollBar
        Me.tBarGBA = New System.Windows.Forms.TrackBar
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.btnTopLeft_GBA = New System.Windows.Forms.Button
        Me.btnTopCenter_GBA = New System.Windows.Forms.Button
        Me.btnTopRight_GBA = New System.Windows.Forms.Button
        Me.btnMidLeft_GBA = New System.Windows.Forms.Button
        Me.btnMidCenter_GBA = New System.Windows.Forms.Button
        Me.btnMidRight_GBA = New System.Windows.Forms.Button
        Me.btnBottomLeft_GBA = New System.Windows.Forms.Button
        Me.btnBottomCenter_GBA = New System.Windows.Forms.Button
        Me.btnBottomRight_GBA = New System.Windows.Forms.Button
        Me.cbMask_GBA = New System.Windows.Forms.CheckBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.lblMask_GBA = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.sbMaskTrans_GBA = New System.Windows.Forms.HScrollBar
        Me.Label71 = New System.Windows.Forms.Label
        Me.lblMaskTrans_GBA = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtImgPath_Ico01 = New System.Windows.Forms.TextBox
        Me.btnLoadImg_Ico01 = New System.Windows.Forms.Button
        Me.btnClearImg_Ico01 = New System.Windows.Forms.Button
        Me.cbCrop_Ico01 = New System.Windows.Forms.CheckBox
        Me.cbTrans_Ico01 = New System.Windows.Forms.CheckBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.lblBG_Ico01 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.cbSizeMIco01 = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.sbScale_Ico01 = New System.Windows.Forms.HScrollBar
        Me.lblScale_Ico01 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.sbXShift_Ico01 = New System.Windows.Forms.HScrollBar
        Me.sbYShift_Ico01 = New System.Windows.Forms.VScrollBar
        Me.lblShift_Ico01 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.btnTopLeft_Ico01 = New System.Windows.Forms.Button
        Me.btnTopCenter_Ico01 = New System.Windows.Forms.Button
        Me.btnTopRight_Ico01 = New System.Windows.Forms.Button
        Me.btnMidLeft_Ico01 = New System.Windows.Forms.Button
        Me.btnMidCenter_Ico01 = New System.Windows.Forms.Button
        Me.btnMidRight_Ico01 = New System.Windows.Forms.Button
        Me.btnBottomLeft_Ico01 = New System.Windows.Forms.Button
        Me.btnBottomCenter_Ico01 = New System.Windows.Forms.Button
        Me.btnBottomRight_Ico01 = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtImgPath_Ico02 = New System.Windows.Forms.TextBox
        Me.btnLoadImg_Ico02 = New System.Windows.Forms.Button
        Me.btnClearImg_Ico02 = New System.Windows.Forms.Button
        Me.cbCrop_Ico02 = New System.Windows.Forms.CheckBox
        Me.cbTrans_Ico02 = New System.Windows.Forms.CheckBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.lblBG_Ico02 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.cbSizeMIco02 = New System.Windows.Forms.ComboBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.sbScale_Ico02 = New System.Windows.Forms.HScrollBar
        Me.lblScale_Ico02 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.sbXShift_Ico02 = New System.Windows.Forms.HScrollBar
        Me.sbYShift_Ico02 = New System.Windows.Forms.VScrollBar
        Me.lblShift_Ico02 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.btnTopLeft_Ico02 = New System.Windows.Forms.Button
        Me.btnTopCenter_Ico02 = New System.Windows.Forms.Button
        Me.btnTopRight_Ico02 = New System.Windows.Forms.Button
        Me.btnMiddleLeft_Ico02 = New System.Windows.Forms.Button
        Me.btnMiddleCenter_Ico02 = New System.Windows.Forms.Button
        Me.btnMiddleRight_Ico02 = New System.Windows.Forms.Button
        Me.btnBottomLeft_Ico02 = New System.Windows.Forms.Button
        Me.btnBottomCenter_Ico02 = New System.Windows.Forms.Button
        Me.btnBottomRight_Ico02 = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtImgPath_Ico03 = New System.Windows.Forms.TextBox
        Me.btnLoadImg_Ico03 = New System.Windows.Forms.Button
        Me.btnClearImg_Ico03 = New System.Windows.Forms.Button
        Me.cbCrop_Ico03 = New System.Windows.Forms.CheckBox
        Me.cbTrans_Ico03 = New System.Windows.Forms.CheckBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.lblBG_Ico03 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.cbSizeMIco03 = New System.Windows.Forms.ComboBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.sbScale_Ico03 = New System.Windows.Forms.HScrollBar
        Me.lblScale_Ico03 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.sbXShift_Ico03 = New System.Windows.Forms.HScrollBar
        Me.sbYShift_Ico03 = New System.Windows.Forms.VScrollBar
        Me.lblShift_Ico03 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.btnTopLeft_Ico03 = New System.Windows.Forms.Button
        Me.btnTopCenter_Ico03 = New System.Windows.Forms.Button
        Me.btnTopRight_Ico03 = New System.Windows.Forms.Button
        Me.btnMiddleLeft_Ico03 = New System.Windows.Forms.Button
        Me.btnMiddleCenter_Ico03 = New System.Windows.Forms.Button
        Me.btnMiddleRight_Ico03 = New System.Windows.Forms.Button
        Me.btnBottomLeft_Ico03 = New System.Windows.Forms.Button
        Me.btnBottomCenter_Ico03 = New System.Windows.Forms.Button
        Me.btnBottomRight_Ico03 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbl00 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.lbl01 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.lbl02 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.lbl03 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.lbl04 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.lbl05 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.lbl06 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.lbl07 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.lbl08 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.lbl09 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.lbl10 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.lbl11 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.lbl12 = New System.Windows.Forms.Label
        Me.gpBoxExpR4TCTheme = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtExportPath = New System.Windows.Forms.TextBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.cbExptBMP = New System.Windows.Forms.CheckBox
        Me.cbExptINI = New System.Windows.Forms.CheckBox
        Me.cbExptPreview = New System.Windows.Forms.CheckBox
        Me.cbExptGBA = New System.Windows.Forms.CheckBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.cbExportBit = New System.Windows.Forms.ComboBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.rbPrevStyle1 = New System.Windows.Forms.RadioButton
        Me.rbPrevStyle2 = New System.Windows.Forms.RadioButton
        Me.btnExport = New System.Windows.Forms.Button
        Me.btnExDS = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtAuthor = New System.Windows.Forms.TextBox
        Me.btnNewTheme = New System.Windows.Forms.Button
        Me.btnSaveProj = New System.Windows.Forms.Button
        Me.btnLoadProj = New System.Windows.Forms.Button
        Me.btnImport = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtLinkValue = New System.Windows.Forms.TextBox
        Me.ColorDialog = New System.Windows.Forms.ColorDialog
        Me.FolderDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbGBA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbLogoScreen.SuspendLayout()
        Me.tbIconScreen.SuspendLayout()
        Me.tbFileScreen.SuspendLayout()
        Me.tbInfoScreen.SuspendLayout()
        Me.tbGBA.SuspendLayout()
        Me.tbExport.SuspendLayout()
        CType(Me.pbLogoV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnEdit_Logo.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.gpImg_Logo.SuspendLayout()
        CType(Me.tBarLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        CType(Me.pbIconV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnEdit_Icon.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.gpImg_Icon.SuspendLayout()
        CType(Me.tBarIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.pbFileV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnEdit_File.SuspendLayout()
        Me.TabControl4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.gpImg_File.SuspendLayout()
        CType(Me.tBarFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        CType(Me.pbInfoV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TabControl5.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.gpImg_Info.SuspendLayout()
        CType(Me.tBarInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        CType(Me.pbGBAV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.TabControl6.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.gpImg_GBA.SuspendLayout()
        CType(Me.tBarGBA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.gpBoxExpR4TCTheme.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLang, Me.PreviewWindowToolStripMenuItem, Me.mnuAbout})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1000, 24)
        '
        'mnuLang
        '
        Me.mnuLang.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEng, Me.mnuTChi})
        Me.mnuLang.Name = "mnuLang"
        Me.mnuLang.Size = New System.Drawing.Size(71, 20)
        Me.mnuLang.Text = "Language"
        resources.ApplyResources(Me.mnuLang, "mnuLang")
        '
        'mnuEng
        '
        Me.mnuEng.Name = "mnuEng"
        Me.mnuEng.Size = New System.Drawing.Size(152, 22)
        Me.mnuEng.Text = "English"
        '
        'mnuTChi
        '
        Me.mnuTChi.Name = "mnuTChi"
        Me.mnuTChi.Size = New System.Drawing.Size(152, 22)
        Me.mnuTChi.Text = "繁體中文"
        '
        'PreviewWindowToolStripMenuItem
        '
        Me.PreviewWindowToolStripMenuItem.Name = "PreviewWindowToolStripMenuItem"
        Me.PreviewWindowToolStripMenuItem.Size = New System.Drawing.Size(104, 20)
        Me.PreviewWindowToolStripMenuItem.Text = "Preview Window"
        resources.ApplyResources(Me.PreviewWindowToolStripMenuItem, "PreviewWindowToolStripMenuItem")
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(52, 20)
        Me.mnuAbout.Text = "About"
        resources.ApplyResources(Me.mnuAbout, "mnuAbout")
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tbLogoScreen)
        Me.TabControl1.Controls.Add(Me.tbIconScreen)
        Me.TabControl1.Controls.Add(Me.tbFileScreen)
        Me.TabControl1.Controls.Add(Me.tbInfoScreen)
        Me.TabControl1.Controls.Add(Me.tbGBA)
        Me.TabControl1.Controls.Add(Me.tbExport)
        Me.TabControl1.Location = New System.Drawing.Point(6, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(700, 652)
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.pbLogo)
        Me.GroupBox7.Controls.Add(Me.pbIcon)
        Me.GroupBox7.Controls.Add(Me.pbFile)
        Me.GroupBox7.Controls.Add(Me.pbInfo)
        Me.GroupBox7.Controls.Add(Me.pbGBA)
        Me.GroupBox7.Controls.Add(Me.rbSideA)
        Me.GroupBox7.Controls.Add(Me.rbSideB)
        Me.GroupBox7.Controls.Add(Me.rbGBA)
        Me.GroupBox7.Location = New System.Drawing.Point(714, 30)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(280, 500)
        Me.GroupBox7.Text = "Preview (click a screen to edit it)"
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        '
        'pbLogo
        '
        Me.pbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbLogo.Location = New System.Drawing.Point(10, 20)
        Me.pbLogo.MaximumSize = New System.Drawing.Size(258, 194)
        Me.pbLogo.MinimumSize = New System.Drawing.Size(258, 194)
        Me.pbLogo.Name = "pbLogo"
        Me.pbLogo.Size = New System.Drawing.Size(258, 194)
        '
        'pbIcon
        '
        Me.pbIcon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbIcon.Location = New System.Drawing.Point(10, 218)
        Me.pbIcon.MaximumSize = New System.Drawing.Size(258, 194)
        Me.pbIcon.MinimumSize = New System.Drawing.Size(258, 194)
        Me.pbIcon.Name = "pbIcon"
        Me.pbIcon.Size = New System.Drawing.Size(258, 194)
        '
        'pbFile
        '
        Me.pbFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbFile.Location = New System.Drawing.Point(10, 20)
        Me.pbFile.MaximumSize = New System.Drawing.Size(258, 194)
        Me.pbFile.MinimumSize = New System.Drawing.Size(258, 194)
        Me.pbFile.Name = "pbFile"
        Me.pbFile.Size = New System.Drawing.Size(258, 194)
        '
        'pbInfo
        '
        Me.pbInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbInfo.Location = New System.Drawing.Point(10, 218)
        Me.pbInfo.MaximumSize = New System.Drawing.Size(258, 194)
        Me.pbInfo.MinimumSize = New System.Drawing.Size(258, 194)
        Me.pbInfo.Name = "pbInfo"
        Me.pbInfo.Size = New System.Drawing.Size(258, 194)
        '
        'pbGBA
        '
        Me.pbGBA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGBA.Location = New System.Drawing.Point(10, 20)
        Me.pbGBA.MaximumSize = New System.Drawing.Size(258, 194)
        Me.pbGBA.MinimumSize = New System.Drawing.Size(258, 194)
        Me.pbGBA.Name = "pbGBA"
        Me.pbGBA.Size = New System.Drawing.Size(258, 194)
        '
        'rbSideA
        '
        Me.rbSideA.AutoSize = True
        Me.rbSideA.Checked = True
        Me.rbSideA.Location = New System.Drawing.Point(10, 420)
        Me.rbSideA.Name = "rbSideA"
        Me.rbSideA.Size = New System.Drawing.Size(200, 17)
        Me.rbSideA.TabStop = True
        Me.rbSideA.Text = "Logo && Icon screens"
        resources.ApplyResources(Me.rbSideA, "rbSideA")
        '
        'rbSideB
        '
        Me.rbSideB.AutoSize = True
        Me.rbSideB.Location = New System.Drawing.Point(10, 444)
        Me.rbSideB.Name = "rbSideB"
        Me.rbSideB.Size = New System.Drawing.Size(200, 17)
        Me.rbSideB.Text = "File && Info screens"
        resources.ApplyResources(Me.rbSideB, "rbSideB")
        '
        'rbGBA
        '
        Me.rbGBA.AutoSize = True
        Me.rbGBA.Location = New System.Drawing.Point(10, 468)
        Me.rbGBA.Name = "rbGBA"
        Me.rbGBA.Size = New System.Drawing.Size(200, 17)
        Me.rbGBA.Text = "GBA frame"
        resources.ApplyResources(Me.rbGBA, "rbGBA")
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(714, 540)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 26)
        Me.Button1.Text = "About"
        resources.ApplyResources(Me.Button1, "Button1")
        '
        'link_pay
        '
        Me.link_pay.AutoSize = True
        Me.link_pay.Location = New System.Drawing.Point(820, 546)
        Me.link_pay.Name = "link_pay"
        Me.link_pay.Size = New System.Drawing.Size(120, 13)
        Me.link_pay.Text = "Donate to the author"
        resources.ApplyResources(Me.link_pay, "link_pay")
        '
        'tbLogoScreen
        '
        Me.tbLogoScreen.Controls.Add(Me.pbLogoV)
        Me.tbLogoScreen.Controls.Add(Me.sbYShift_Logo)
        Me.tbLogoScreen.Controls.Add(Me.sbXShift_Logo)
        Me.tbLogoScreen.Controls.Add(Me.lblShiftInfo_Logo)
        Me.tbLogoScreen.Controls.Add(Me.lblShift_Logo)
        Me.tbLogoScreen.Controls.Add(Me.lblScaleInfo_Logo)
        Me.tbLogoScreen.Controls.Add(Me.lblScale_Logo)
        Me.tbLogoScreen.Controls.Add(Me.pnEdit_Logo)
        Me.tbLogoScreen.Controls.Add(Me.cbLink_Logo)
        Me.tbLogoScreen.Location = New System.Drawing.Point(4, 22)
        Me.tbLogoScreen.Name = "tbLogoScreen"
        Me.tbLogoScreen.Size = New System.Drawing.Size(692, 626)
        Me.tbLogoScreen.Text = "Logo screen"
        resources.ApplyResources(Me.tbLogoScreen, "tbLogoScreen")
        '
        'tbIconScreen
        '
        Me.tbIconScreen.Controls.Add(Me.pbIconV)
        Me.tbIconScreen.Controls.Add(Me.sbYShift_Icon)
        Me.tbIconScreen.Controls.Add(Me.sbXShift_Icon)
        Me.tbIconScreen.Controls.Add(Me.lblShiftInfo_Icon)
        Me.tbIconScreen.Controls.Add(Me.lblShift_Icon)
        Me.tbIconScreen.Controls.Add(Me.lblScaleInfo_Icon)
        Me.tbIconScreen.Controls.Add(Me.lblScale_Icon)
        Me.tbIconScreen.Controls.Add(Me.pnEdit_Icon)
        Me.tbIconScreen.Controls.Add(Me.cbLink_Icon)
        Me.tbIconScreen.Location = New System.Drawing.Point(4, 22)
        Me.tbIconScreen.Name = "tbIconScreen"
        Me.tbIconScreen.Size = New System.Drawing.Size(692, 626)
        Me.tbIconScreen.Text = "Icon screen"
        resources.ApplyResources(Me.tbIconScreen, "tbIconScreen")
        '
        'tbFileScreen
        '
        Me.tbFileScreen.Controls.Add(Me.pbFileV)
        Me.tbFileScreen.Controls.Add(Me.sbYShift_File)
        Me.tbFileScreen.Controls.Add(Me.sbXShift_File)
        Me.tbFileScreen.Controls.Add(Me.lblShiftInfo_File)
        Me.tbFileScreen.Controls.Add(Me.lblShift_File)
        Me.tbFileScreen.Controls.Add(Me.lblScaleInfo_File)
        Me.tbFileScreen.Controls.Add(Me.lblScale_File)
        Me.tbFileScreen.Controls.Add(Me.pnEdit_File)
        Me.tbFileScreen.Controls.Add(Me.cbLink_File)
        Me.tbFileScreen.Location = New System.Drawing.Point(4, 22)
        Me.tbFileScreen.Name = "tbFileScreen"
        Me.tbFileScreen.Size = New System.Drawing.Size(692, 626)
        Me.tbFileScreen.Text = "File screen"
        resources.ApplyResources(Me.tbFileScreen, "tbFileScreen")
        '
        'tbInfoScreen
        '
        Me.tbInfoScreen.Controls.Add(Me.pbInfoV)
        Me.tbInfoScreen.Controls.Add(Me.sbYShift_Info)
        Me.tbInfoScreen.Controls.Add(Me.sbXShift_Info)
        Me.tbInfoScreen.Controls.Add(Me.lblShiftInfo_Info)
        Me.tbInfoScreen.Controls.Add(Me.lblShift_Info)
        Me.tbInfoScreen.Controls.Add(Me.lblScaleInfo_Info)
        Me.tbInfoScreen.Controls.Add(Me.lblScale_Info)
        Me.tbInfoScreen.Controls.Add(Me.Panel1)
        Me.tbInfoScreen.Controls.Add(Me.cbLink_Info)
        Me.tbInfoScreen.Location = New System.Drawing.Point(4, 22)
        Me.tbInfoScreen.Name = "tbInfoScreen"
        Me.tbInfoScreen.Size = New System.Drawing.Size(692, 626)
        Me.tbInfoScreen.Text = "Info screen"
        resources.ApplyResources(Me.tbInfoScreen, "tbInfoScreen")
        '
        'tbGBA
        '
        Me.tbGBA.Controls.Add(Me.pbGBAV)
        Me.tbGBA.Controls.Add(Me.sbYShift_GBA)
        Me.tbGBA.Controls.Add(Me.sbXShift_GBA)
        Me.tbGBA.Controls.Add(Me.lblShiftInfo_GBA)
        Me.tbGBA.Controls.Add(Me.lblShift_GBA)
        Me.tbGBA.Controls.Add(Me.lblScaleInfo_GBA)
        Me.tbGBA.Controls.Add(Me.lblScale_GBA)
        Me.tbGBA.Controls.Add(Me.Panel2)
        Me.tbGBA.Location = New System.Drawing.Point(4, 22)
        Me.tbGBA.Name = "tbGBA"
        Me.tbGBA.Size = New System.Drawing.Size(692, 626)
        Me.tbGBA.Text = "GBA frame"
        resources.ApplyResources(Me.tbGBA, "tbGBA")
        '
        'tbExport
        '
        Me.tbExport.Controls.Add(Me.gpBoxExpR4TCTheme)
        Me.tbExport.Controls.Add(Me.GroupBox6)
        Me.tbExport.Controls.Add(Me.GroupBox1)
        Me.tbExport.Location = New System.Drawing.Point(4, 22)
        Me.tbExport.Name = "tbExport"
        Me.tbExport.Size = New System.Drawing.Size(692, 626)
        Me.tbExport.Text = "Export"
        resources.ApplyResources(Me.tbExport, "tbExport")
        '
        'pbLogoV
        '
        Me.pbLogoV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbLogoV.Location = New System.Drawing.Point(6, 6)
        Me.pbLogoV.MaximumSize = New System.Drawing.Size(258, 194)
        Me.pbLogoV.MinimumSize = New System.Drawing.Size(258, 194)
        Me.pbLogoV.Name = "pbLogoV"
        Me.pbLogoV.Size = New System.Drawing.Size(258, 194)
        '
        'sbYShift_Logo
        '
        Me.sbYShift_Logo.Location = New System.Drawing.Point(266, 6)
        Me.sbYShift_Logo.Name = "sbYShift_Logo"
        Me.sbYShift_Logo.Size = New System.Drawing.Size(17, 194)
        '
        'sbXShift_Logo
        '
        Me.sbXShift_Logo.Location = New System.Drawing.Point(6, 202)
        Me.sbXShift_Logo.Name = "sbXShift_Logo"
        Me.sbXShift_Logo.Size = New System.Drawing.Size(258, 17)
        '
        'lblShiftInfo_Logo
        '
        Me.lblShiftInfo_Logo.AutoSize = True
        Me.lblShiftInfo_Logo.Location = New System.Drawing.Point(296, 10)
        Me.lblShiftInfo_Logo.Name = "lblShiftInfo_Logo"
        Me.lblShiftInfo_Logo.Size = New System.Drawing.Size(36, 13)
        Me.lblShiftInfo_Logo.Text = "Shift:"
        resources.ApplyResources(Me.lblShiftInfo_Logo, "lblShiftInfo_Logo")
        '
        'lblShift_Logo
        '
        Me.lblShift_Logo.Location = New System.Drawing.Point(350, 10)
        Me.lblShift_Logo.Name = "lblShift_Logo"
        Me.lblShift_Logo.Size = New System.Drawing.Size(120, 30)
        Me.lblShift_Logo.Text = "X:0  Y:0"
        '
        'lblScaleInfo_Logo
        '
        Me.lblScaleInfo_Logo.AutoSize = True
        Me.lblScaleInfo_Logo.Location = New System.Drawing.Point(296, 46)
        Me.lblScaleInfo_Logo.Name = "lblScaleInfo_Logo"
        Me.lblScaleInfo_Logo.Size = New System.Drawing.Size(37, 13)
        Me.lblScaleInfo_Logo.Text = "Scale:"
        resources.ApplyResources(Me.lblScaleInfo_Logo, "lblScaleInfo_Logo")
        '
        'lblScale_Logo
        '
        Me.lblScale_Logo.AutoSize = True
        Me.lblScale_Logo.Location = New System.Drawing.Point(350, 46)
        Me.lblScale_Logo.Name = "lblScale_Logo"
        Me.lblScale_Logo.Size = New System.Drawing.Size(60, 13)
        Me.lblScale_Logo.Text = "100%"
        '
        'pnEdit_Logo
        '
        Me.pnEdit_Logo.Controls.Add(Me.TabControl2)
        Me.pnEdit_Logo.Location = New System.Drawing.Point(0, 226)
        Me.pnEdit_Logo.Name = "pnEdit_Logo"
        Me.pnEdit_Logo.Size = New System.Drawing.Size(692, 400)
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage11)
        Me.TabControl2.Controls.Add(Me.TabPage13)
        Me.TabControl2.Location = New System.Drawing.Point(6, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.Size = New System.Drawing.Size(680, 394)
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.gpImg_Logo)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.cbSizeMLogo)
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Controls.Add(Me.lblBG_Logo)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.sbScale_Logo)
        Me.TabPage3.Controls.Add(Me.tBarLogo)
        Me.TabPage3.Controls.Add(Me.GroupBox11)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(672, 368)
        Me.TabPage3.Text = "Picture"
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.cbMask_Logo)
        Me.TabPage11.Controls.Add(Me.Label70)
        Me.TabPage11.Controls.Add(Me.lblMask_Logo)
        Me.TabPage11.Controls.Add(Me.Label66)
        Me.TabPage11.Controls.Add(Me.sbMaskTrans_Logo)
        Me.TabPage11.Controls.Add(Me.Label68)
        Me.TabPage11.Controls.Add(Me.lblMaskTrans_Logo)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(672, 368)
        Me.TabPage11.Text = "Mask"
        resources.ApplyResources(Me.TabPage11, "TabPage11")
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.Label7)
        Me.TabPage13.Controls.Add(Me.lbl00)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(672, 368)
        Me.TabPage13.Text = "Text colour"
        resources.ApplyResources(Me.TabPage13, "TabPage13")
        '
        'cbLink_Logo
        '
        Me.cbLink_Logo.AutoSize = True
        Me.cbLink_Logo.Location = New System.Drawing.Point(296, 80)
        Me.cbLink_Logo.Name = "cbLink_Logo"
        Me.cbLink_Logo.Size = New System.Drawing.Size(260, 17)
        Me.cbLink_Logo.Text = "Link the Icon screen to this picture"
        Me.cbLink_Logo.Visible = False
        resources.ApplyResources(Me.cbLink_Logo, "cbLink_Logo")
        '
        'gpImg_Logo
        '
        Me.gpImg_Logo.Controls.Add(Me.Label5)
        Me.gpImg_Logo.Controls.Add(Me.txtImgPath_Logo)
        Me.gpImg_Logo.Controls.Add(Me.btnLoadImg_Logo)
        Me.gpImg_Logo.Controls.Add(Me.btnClearImg_Logo)
        Me.gpImg_Logo.Location = New System.Drawing.Point(6, 6)
        Me.gpImg_Logo.Name = "gpImg_Logo"
        Me.gpImg_Logo.Size = New System.Drawing.Size(660, 52)
        Me.gpImg_Logo.Text = "Picture file"
        resources.ApplyResources(Me.gpImg_Logo, "gpImg_Logo")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.Text = "File:"
        resources.ApplyResources(Me.Label5, "Label5")
        '
        'txtImgPath_Logo
        '
        Me.txtImgPath_Logo.Location = New System.Drawing.Point(44, 18)
        Me.txtImgPath_Logo.Name = "txtImgPath_Logo"
        Me.txtImgPath_Logo.Size = New System.Drawing.Size(420, 20)
        '
        'btnLoadImg_Logo
        '
        Me.btnLoadImg_Logo.Location = New System.Drawing.Point(472, 17)
        Me.btnLoadImg_Logo.Name = "btnLoadImg_Logo"
        Me.btnLoadImg_Logo.Size = New System.Drawing.Size(85, 24)
        Me.btnLoadImg_Logo.Text = "Load..."
        resources.ApplyResources(Me.btnLoadImg_Logo, "btnLoadImg_Logo")
        '
        'btnClearImg_Logo
        '
        Me.btnClearImg_Logo.Location = New System.Drawing.Point(563, 17)
        Me.btnClearImg_Logo.Name = "btnClearImg_Logo"
        Me.btnClearImg_Logo.Size = New System.Drawing.Size(85, 24)
        Me.btnClearImg_Logo.Text = "Clear"
        resources.ApplyResources(Me.btnClearImg_Logo, "btnClearImg_Logo")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.Text = "Size mode:"
        resources.ApplyResources(Me.Label4, "Label4")
        '
        'cbSizeMLogo
        '
        Me.cbSizeMLogo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSizeMLogo.Items.AddRange(New Object() {"No change", "Fit screen", "Fit height", "Fit width", "Stretch", "Scale", "Zoom"})
        Me.cbSizeMLogo.Location = New System.Drawing.Point(130, 68)
        Me.cbSizeMLogo.Name = "cbSizeMLogo"
        Me.cbSizeMLogo.Size = New System.Drawing.Size(140, 21)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 13)
        Me.Label1.Text = "Background colour:"
        resources.ApplyResources(Me.Label1, "Label1")
        '
        'lblBG_Logo
        '
        Me.lblBG_Logo.BackColor = System.Drawing.Color.White
        Me.lblBG_Logo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBG_Logo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBG_Logo.Location = New System.Drawing.Point(130, 100)
        Me.lblBG_Logo.Name = "lblBG_Logo"
        Me.lblBG_Logo.Size = New System.Drawing.Size(40, 20)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.Text = "Scale (%):"
        resources.ApplyResources(Me.Label3, "Label3")
        '
        'sbScale_Logo
        '
        Me.sbScale_Logo.LargeChange = 1
        Me.sbScale_Logo.Location = New System.Drawing.Point(130, 134)
        Me.sbScale_Logo.Maximum = 1000
        Me.sbScale_Logo.Name = "sbScale_Logo"
        Me.sbScale_Logo.Size = New System.Drawing.Size(250, 17)
        '
        'tBarLogo
        '
        Me.tBarLogo.LargeChange = 100
        Me.tBarLogo.Location = New System.Drawing.Point(124, 156)
        Me.tBarLogo.Maximum = 10000
        Me.tBarLogo.Name = "tBarLogo"
        Me.tBarLogo.Size = New System.Drawing.Size(262, 45)
        Me.tBarLogo.SmallChange = 10
        Me.tBarLogo.TickFrequency = 1000
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.btnTopLeft_Logo)
        Me.GroupBox11.Controls.Add(Me.btnTopCenter_Logo)
        Me.GroupBox11.Controls.Add(Me.btnTopRight_Logo)
        Me.GroupBox11.Controls.Add(Me.btnMidLeft_Logo)
        Me.GroupBox11.Controls.Add(Me.btnMidCenter_Logo)
        Me.GroupBox11.Controls.Add(Me.btnMidRight_Logo)
        Me.GroupBox11.Controls.Add(Me.btnBottomLeft_Logo)
        Me.GroupBox11.Controls.Add(Me.btnBottomCenter_Logo)
        Me.GroupBox11.Controls.Add(Me.btnBottomRight_Logo)
        Me.GroupBox11.Location = New System.Drawing.Point(400, 64)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(120, 120)
        Me.GroupBox11.Text = "Alignment"
        resources.ApplyResources(Me.GroupBox11, "GroupBox11")
        '
        'btnTopLeft_Logo
        '
        Me.btnTopLeft_Logo.Location = New System.Drawing.Point(8, 20)
        Me.btnTopLeft_Logo.Name = "btnTopLeft_Logo"
        Me.btnTopLeft_Logo.Size = New System.Drawing.Size(32, 26)
        Me.btnTopLeft_Logo.Text = "TL"
        resources.ApplyResources(Me.btnTopLeft_Logo, "btnTopLeft_Logo")
        '
        'btnTopCenter_Logo
        '
        Me.btnTopCenter_Logo.Location = New System.Drawing.Point(44, 20)
        Me.btnTopCenter_Logo.Name = "btnTopCenter_Logo"
        Me.btnTopCenter_Logo.Size = New System.Drawing.Size(32, 26)
        Me.btnTopCenter_Logo.Text = "T"
        resources.ApplyResources(Me.btnTopCenter_Logo, "btnTopCenter_Logo")
        '
        'btnTopRight_Logo
        '
        Me.btnTopRight_Logo.Location = New System.Drawing.Point(80, 20)
        Me.btnTopRight_Logo.Name = "btnTopRight_Logo"
        Me.btnTopRight_Logo.Size = New System.Drawing.Size(32, 26)
        Me.btnTopRight_Logo.Text = "TR"
        resources.ApplyResources(Me.btnTopRight_Logo, "btnTopRight_Logo")
        '
        'btnMidLeft_Logo
        '
        Me.btnMidLeft_Logo.Location = New System.Drawing.Point(8, 50)
        Me.btnMidLeft_Logo.Name = "btnMidLeft_Logo"
        Me.btnMidLeft_Logo.Size = New System.Drawing.Size(32, 26)
        Me.btnMidLeft_Logo.Text = "L"
        resources.ApplyResources(Me.btnMidLeft_Logo, "btnMidLeft_Logo")
        '
        'btnMidCenter_Logo
        '
        Me.btnMidCenter_Logo.Location = New System.Drawing.Point(44, 50)
        Me.btnMidCenter_Logo.Name = "btnMidCenter_Logo"
        Me.btnMidCenter_Logo.Size = New System.Drawing.Size(32, 26)
        Me.btnMidCenter_Logo.Text = "C"
        resources.ApplyResources(Me.btnMidCenter_Logo, "btnMidCenter_Logo")
        '
        'btnMidRight_Logo
        '
        Me.btnMidRight_Logo.Location = New System.Drawing.Point(80, 50)
        Me.btnMidRight_Logo.Name = "btnMidRight_Logo"
        Me.btnMidRight_Logo.Size = New System.Drawing.Size(32, 26)
        Me.btnMidRight_Logo.Text = "R"
        resources.ApplyResources(Me.btnMidRight_Logo, "btnMidRight_Logo")
        '
        'btnBottomLeft_Logo
        '
        Me.btnBottomLeft_Logo.Location = New System.Drawing.Point(8, 80)
        Me.btnBottomLeft_Logo.Name = "btnBottomLeft_Logo"
        Me.btnBottomLeft_Logo.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomLeft_Logo.Text = "BL"
        resources.ApplyResources(Me.btnBottomLeft_Logo, "btnBottomLeft_Logo")
        '
        'btnBottomCenter_Logo
        '
        Me.btnBottomCenter_Logo.Location = New System.Drawing.Point(44, 80)
        Me.btnBottomCenter_Logo.Name = "btnBottomCenter_Logo"
        Me.btnBottomCenter_Logo.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomCenter_Logo.Text = "B"
        resources.ApplyResources(Me.btnBottomCenter_Logo, "btnBottomCenter_Logo")
        '
        'btnBottomRight_Logo
        '
        Me.btnBottomRight_Logo.Location = New System.Drawing.Point(80, 80)
        Me.btnBottomRight_Logo.Name = "btnBottomRight_Logo"
        Me.btnBottomRight_Logo.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomRight_Logo.Text = "BR"
        resources.ApplyResources(Me.btnBottomRight_Logo, "btnBottomRight_Logo")
        '
        'cbMask_Logo
        '
        Me.cbMask_Logo.AutoSize = True
        Me.cbMask_Logo.Location = New System.Drawing.Point(8, 10)
        Me.cbMask_Logo.Name = "cbMask_Logo"
        Me.cbMask_Logo.Size = New System.Drawing.Size(200, 17)
        Me.cbMask_Logo.Text = "Draw a mask over the picture"
        resources.ApplyResources(Me.cbMask_Logo, "cbMask_Logo")
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(8, 42)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(76, 13)
        Me.Label70.Text = "Mask colour:"
        resources.ApplyResources(Me.Label70, "Label70")
        '
        'lblMask_Logo
        '
        Me.lblMask_Logo.BackColor = System.Drawing.Color.White
        Me.lblMask_Logo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMask_Logo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMask_Logo.Location = New System.Drawing.Point(110, 38)
        Me.lblMask_Logo.Name = "lblMask_Logo"
        Me.lblMask_Logo.Size = New System.Drawing.Size(40, 20)
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(8, 74)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(82, 13)
        Me.Label66.Text = "Transparency:"
        resources.ApplyResources(Me.Label66, "Label66")
        '
        'sbMaskTrans_Logo
        '
        Me.sbMaskTrans_Logo.LargeChange = 1
        Me.sbMaskTrans_Logo.Location = New System.Drawing.Point(110, 72)
        Me.sbMaskTrans_Logo.Maximum = 255
        Me.sbMaskTrans_Logo.Name = "sbMaskTrans_Logo"
        Me.sbMaskTrans_Logo.Size = New System.Drawing.Size(255, 17)
        Me.sbMaskTrans_Logo.Value = 150
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(8, 102)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(82, 13)
        Me.Label68.Text = "Mask opacity:"
        resources.ApplyResources(Me.Label68, "Label68")
        '
        'lblMaskTrans_Logo
        '
        Me.lblMaskTrans_Logo.AutoSize = True
        Me.lblMaskTrans_Logo.Location = New System.Drawing.Point(110, 102)
        Me.lblMaskTrans_Logo.Name = "lblMaskTrans_Logo"
        Me.lblMaskTrans_Logo.Size = New System.Drawing.Size(60, 13)
        Me.lblMaskTrans_Logo.Text = "105/255"
        '
        'pbIconV
        '
        Me.pbIconV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbIconV.Location = New System.Drawing.Point(6, 6)
        Me.pbIconV.MaximumSize = New System.Drawing.Size(258, 194)
        Me.pbIconV.MinimumSize = New System.Drawing.Size(258, 194)
        Me.pbIconV.Name = "pbIconV"
        Me.pbIconV.Size = New System.Drawing.Size(258, 194)
        '
        'sbYShift_Icon
        '
        Me.sbYShift_Icon.Location = New System.Drawing.Point(266, 6)
        Me.sbYShift_Icon.Name = "sbYShift_Icon"
        Me.sbYShift_Icon.Size = New System.Drawing.Size(17, 194)
        '
        'sbXShift_Icon
        '
        Me.sbXShift_Icon.Location = New System.Drawing.Point(6, 202)
        Me.sbXShift_Icon.Name = "sbXShift_Icon"
        Me.sbXShift_Icon.Size = New System.Drawing.Size(258, 17)
        '
        'lblShiftInfo_Icon
        '
        Me.lblShiftInfo_Icon.AutoSize = True
        Me.lblShiftInfo_Icon.Location = New System.Drawing.Point(296, 10)
        Me.lblShiftInfo_Icon.Name = "lblShiftInfo_Icon"
        Me.lblShiftInfo_Icon.Size = New System.Drawing.Size(36, 13)
        Me.lblShiftInfo_Icon.Text = "Shift:"
        resources.ApplyResources(Me.lblShiftInfo_Icon, "lblShiftInfo_Icon")
        '
        'lblShift_Icon
        '
        Me.lblShift_Icon.Location = New System.Drawing.Point(350, 10)
        Me.lblShift_Icon.Name = "lblShift_Icon"
        Me.lblShift_Icon.Size = New System.Drawing.Size(120, 30)
        Me.lblShift_Icon.Text = "X:0  Y:0"
        '
        'lblScaleInfo_Icon
        '
        Me.lblScaleInfo_Icon.AutoSize = True
        Me.lblScaleInfo_Icon.Location = New System.Drawing.Point(296, 46)
        Me.lblScaleInfo_Icon.Name = "lblScaleInfo_Icon"
        Me.lblScaleInfo_Icon.Size = New System.Drawing.Size(37, 13)
        Me.lblScaleInfo_Icon.Text = "Scale:"
        resources.ApplyResources(Me.lblScaleInfo_Icon, "lblScaleInfo_Icon")
        '
        'lblScale_Icon
        '
        Me.lblScale_Icon.AutoSize = True
        Me.lblScale_Icon.Location = New System.Drawing.Point(350, 46)
        Me.lblScale_Icon.Name = "lblScale_Icon"
        Me.lblScale_Icon.Size = New System.Drawing.Size(60, 13)
        Me.lblScale_Icon.Text = "100%"
        '
        'pnEdit_Icon
        '
        Me.pnEdit_Icon.Controls.Add(Me.TabControl3)
        Me.pnEdit_Icon.Location = New System.Drawing.Point(0, 226)
        Me.pnEdit_Icon.Name = "pnEdit_Icon"
        Me.pnEdit_Icon.Size = New System.Drawing.Size(692, 400)
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage1)
        Me.TabControl3.Controls.Add(Me.TabPage2)
        Me.TabControl3.Controls.Add(Me.TabPage4)
        Me.TabControl3.Controls.Add(Me.TabPage5)
        Me.TabControl3.Controls.Add(Me.TabPage10)
        Me.TabControl3.Controls.Add(Me.TabPage14)
        Me.TabControl3.Location = New System.Drawing.Point(6, 0)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.Size = New System.Drawing.Size(680, 394)
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.gpImg_Icon)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.cbSizeMIcon)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.lblBG_Icon)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.sbScale_Icon)
        Me.TabPage1.Controls.Add(Me.tBarIcon)
        Me.TabPage1.Controls.Add(Me.GroupBox10)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(672, 368)
        Me.TabPage1.Text = "Icon screen"
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.txtImgPath_Ico01)
        Me.TabPage2.Controls.Add(Me.btnLoadImg_Ico01)
        Me.TabPage2.Controls.Add(Me.btnClearImg_Ico01)
        Me.TabPage2.Controls.Add(Me.cbCrop_Ico01)
        Me.TabPage2.Controls.Add(Me.cbTrans_Ico01)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.lblBG_Ico01)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.cbSizeMIco01)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.sbScale_Ico01)
        Me.TabPage2.Controls.Add(Me.lblScale_Ico01)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.sbXShift_Ico01)
        Me.TabPage2.Controls.Add(Me.sbYShift_Ico01)
        Me.TabPage2.Controls.Add(Me.lblShift_Ico01)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.btnTopLeft_Ico01)
        Me.TabPage2.Controls.Add(Me.btnTopCenter_Ico01)
        Me.TabPage2.Controls.Add(Me.btnTopRight_Ico01)
        Me.TabPage2.Controls.Add(Me.btnMidLeft_Ico01)
        Me.TabPage2.Controls.Add(Me.btnMidCenter_Ico01)
        Me.TabPage2.Controls.Add(Me.btnMidRight_Ico01)
        Me.TabPage2.Controls.Add(Me.btnBottomLeft_Ico01)
        Me.TabPage2.Controls.Add(Me.btnBottomCenter_Ico01)
        Me.TabPage2.Controls.Add(Me.btnBottomRight_Ico01)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(672, 368)
        Me.TabPage2.Text = "Game icon"
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label13)
        Me.TabPage4.Controls.Add(Me.txtImgPath_Ico02)
        Me.TabPage4.Controls.Add(Me.btnLoadImg_Ico02)
        Me.TabPage4.Controls.Add(Me.btnClearImg_Ico02)
        Me.TabPage4.Controls.Add(Me.cbCrop_Ico02)
        Me.TabPage4.Controls.Add(Me.cbTrans_Ico02)
        Me.TabPage4.Controls.Add(Me.Label44)
        Me.TabPage4.Controls.Add(Me.lblBG_Ico02)
        Me.TabPage4.Controls.Add(Me.Label45)
        Me.TabPage4.Controls.Add(Me.cbSizeMIco02)
        Me.TabPage4.Controls.Add(Me.Label46)
        Me.TabPage4.Controls.Add(Me.sbScale_Ico02)
        Me.TabPage4.Controls.Add(Me.lblScale_Ico02)
        Me.TabPage4.Controls.Add(Me.Label49)
        Me.TabPage4.Controls.Add(Me.sbXShift_Ico02)
        Me.TabPage4.Controls.Add(Me.sbYShift_Ico02)
        Me.TabPage4.Controls.Add(Me.lblShift_Ico02)
        Me.TabPage4.Controls.Add(Me.Label50)
        Me.TabPage4.Controls.Add(Me.btnTopLeft_Ico02)
        Me.TabPage4.Controls.Add(Me.btnTopCenter_Ico02)
        Me.TabPage4.Controls.Add(Me.btnTopRight_Ico02)
        Me.TabPage4.Controls.Add(Me.btnMiddleLeft_Ico02)
        Me.TabPage4.Controls.Add(Me.btnMiddleCenter_Ico02)
        Me.TabPage4.Controls.Add(Me.btnMiddleRight_Ico02)
        Me.TabPage4.Controls.Add(Me.btnBottomLeft_Ico02)
        Me.TabPage4.Controls.Add(Me.btnBottomCenter_Ico02)
        Me.TabPage4.Controls.Add(Me.btnBottomRight_Ico02)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(672, 368)
        Me.TabPage4.Text = "Media icon"
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label16)
        Me.TabPage5.Controls.Add(Me.txtImgPath_Ico03)
        Me.TabPage5.Controls.Add(Me.btnLoadImg_Ico03)
        Me.TabPage5.Controls.Add(Me.btnClearImg_Ico03)
        Me.TabPage5.Controls.Add(Me.cbCrop_Ico03)
        Me.TabPage5.Controls.Add(Me.cbTrans_Ico03)
        Me.TabPage5.Controls.Add(Me.Label53)
        Me.TabPage5.Controls.Add(Me.lblBG_Ico03)
        Me.TabPage5.Controls.Add(Me.Label54)
        Me.TabPage5.Controls.Add(Me.cbSizeMIco03)
        Me.TabPage5.Controls.Add(Me.Label55)
        Me.TabPage5.Controls.Add(Me.sbScale_Ico03)
        Me.TabPage5.Controls.Add(Me.lblScale_Ico03)
        Me.TabPage5.Controls.Add(Me.Label56)
        Me.TabPage5.Controls.Add(Me.sbXShift_Ico03)
        Me.TabPage5.Controls.Add(Me.sbYShift_Ico03)
        Me.TabPage5.Controls.Add(Me.lblShift_Ico03)
        Me.TabPage5.Controls.Add(Me.Label57)
        Me.TabPage5.Controls.Add(Me.btnTopLeft_Ico03)
        Me.TabPage5.Controls.Add(Me.btnTopCenter_Ico03)
        Me.TabPage5.Controls.Add(Me.btnTopRight_Ico03)
        Me.TabPage5.Controls.Add(Me.btnMiddleLeft_Ico03)
        Me.TabPage5.Controls.Add(Me.btnMiddleCenter_Ico03)
        Me.TabPage5.Controls.Add(Me.btnMiddleRight_Ico03)
        Me.TabPage5.Controls.Add(Me.btnBottomLeft_Ico03)
        Me.TabPage5.Controls.Add(Me.btnBottomCenter_Ico03)
        Me.TabPage5.Controls.Add(Me.btnBottomRight_Ico03)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(672, 368)
        Me.TabPage5.Text = "Slot-2 icon"
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.cbMask_Icon)
        Me.TabPage10.Controls.Add(Me.Label67)
        Me.TabPage10.Controls.Add(Me.lblMask_Icon)
        Me.TabPage10.Controls.Add(Me.Label63)
        Me.TabPage10.Controls.Add(Me.sbMaskTrans_Icon)
        Me.TabPage10.Controls.Add(Me.Label65)
        Me.TabPage10.Controls.Add(Me.lblMaskTrans_Icon)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(672, 368)
        Me.TabPage10.Text = "Mask"
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.Label27)
        Me.TabPage14.Controls.Add(Me.lbl01)
        Me.TabPage14.Controls.Add(Me.Label28)
        Me.TabPage14.Controls.Add(Me.lbl02)
        Me.TabPage14.Controls.Add(Me.Label29)
        Me.TabPage14.Controls.Add(Me.lbl03)
        Me.TabPage14.Controls.Add(Me.Label30)
        Me.TabPage14.Controls.Add(Me.lbl04)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(672, 368)
        Me.TabPage14.Text = "Colours"
        resources.ApplyResources(Me.TabPage14, "TabPage14")
        '
        'cbLink_Icon
        '
        Me.cbLink_Icon.AutoSize = True
        Me.cbLink_Icon.Location = New System.Drawing.Point(296, 80)
        Me.cbLink_Icon.Name = "cbLink_Icon"
        Me.cbLink_Icon.Size = New System.Drawing.Size(260, 17)
        Me.cbLink_Icon.Text = "Linked to the Logo screen"
        resources.ApplyResources(Me.cbLink_Icon, "cbLink_Icon")
        '
        'gpImg_Icon
        '
        Me.gpImg_Icon.Controls.Add(Me.Label6)
        Me.gpImg_Icon.Controls.Add(Me.txtImgPath_Icon)
        Me.gpImg_Icon.Controls.Add(Me.btnLoadImg_Icon)
        Me.gpImg_Icon.Controls.Add(Me.btnClearImg_Icon)
        Me.gpImg_Icon.Location = New System.Drawing.Point(6, 6)
        Me.gpImg_Icon.Name = "gpImg_Icon"
        Me.gpImg_Icon.Size = New System.Drawing.Size(660, 52)
        Me.gpImg_Icon.Text = "Picture file"
        resources.ApplyResources(Me.gpImg_Icon, "gpImg_Icon")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 13)
        Me.Label6.Text = "File:"
        resources.ApplyResources(Me.Label6, "Label6")
        '
        'txtImgPath_Icon
        '
        Me.txtImgPath_Icon.Location = New System.Drawing.Point(44, 18)
        Me.txtImgPath_Icon.Name = "txtImgPath_Icon"
        Me.txtImgPath_Icon.Size = New System.Drawing.Size(420, 20)
        '
        'btnLoadImg_Icon
        '
        Me.btnLoadImg_Icon.Location = New System.Drawing.Point(472, 17)
        Me.btnLoadImg_Icon.Name = "btnLoadImg_Icon"
        Me.btnLoadImg_Icon.Size = New System.Drawing.Size(85, 24)
        Me.btnLoadImg_Icon.Text = "Load..."
        resources.ApplyResources(Me.btnLoadImg_Icon, "btnLoadImg_Icon")
        '
        'btnClearImg_Icon
        '
        Me.btnClearImg_Icon.Location = New System.Drawing.Point(563, 17)
        Me.btnClearImg_Icon.Name = "btnClearImg_Icon"
        Me.btnClearImg_Icon.Size = New System.Drawing.Size(85, 24)
        Me.btnClearImg_Icon.Text = "Clear"
        resources.ApplyResources(Me.btnClearImg_Icon, "btnClearImg_Icon")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 13)
        Me.Label12.Text = "Size mode:"
        resources.ApplyResources(Me.Label12, "Label12")
        '
        'cbSizeMIcon
        '
        Me.cbSizeMIcon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSizeMIcon.Items.AddRange(New Object() {"No change", "Fit screen", "Fit height", "Fit width", "Stretch", "Scale", "Zoom"})
        Me.cbSizeMIcon.Location = New System.Drawing.Point(130, 68)
        Me.cbSizeMIcon.Name = "cbSizeMIcon"
        Me.cbSizeMIcon.Size = New System.Drawing.Size(140, 21)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 13)
        Me.Label9.Text = "Background colour:"
        resources.ApplyResources(Me.Label9, "Label9")
        '
        'lblBG_Icon
        '
        Me.lblBG_Icon.BackColor = System.Drawing.Color.White
        Me.lblBG_Icon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBG_Icon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBG_Icon.Location = New System.Drawing.Point(130, 100)
        Me.lblBG_Icon.Name = "lblBG_Icon"
        Me.lblBG_Icon.Size = New System.Drawing.Size(40, 20)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 136)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 13)
        Me.Label14.Text = "Scale (%):"
        resources.ApplyResources(Me.Label14, "Label14")
        '
        'sbScale_Icon
        '
        Me.sbScale_Icon.LargeChange = 1
        Me.sbScale_Icon.Location = New System.Drawing.Point(130, 134)
        Me.sbScale_Icon.Maximum = 1000
        Me.sbScale_Icon.Name = "sbScale_Icon"
        Me.sbScale_Icon.Size = New System.Drawing.Size(250, 17)
        '
        'tBarIcon
        '
        Me.tBarIcon.LargeChange = 100
        Me.tBarIcon.Location = New System.Drawing.Point(124, 156)
        Me.tBarIcon.Maximum = 10000
        Me.tBarIcon.Name = "tBarIcon"
        Me.tBarIcon.Size = New System.Drawing.Size(262, 45)
        Me.tBarIcon.SmallChange = 10
        Me.tBarIcon.TickFrequency = 1000
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.btnTopLeft_Icon)
        Me.GroupBox10.Controls.Add(Me.btnTopCenter_Icon)
        Me.GroupBox10.Controls.Add(Me.btnTopRight_Icon)
        Me.GroupBox10.Controls.Add(Me.btnMidLeft_Icon)
        Me.GroupBox10.Controls.Add(Me.btnMidCenter_Icon)
        Me.GroupBox10.Controls.Add(Me.btnMidRight_Icon)
        Me.GroupBox10.Controls.Add(Me.btnBottomLeft_Icon)
        Me.GroupBox10.Controls.Add(Me.btnBottomCenter_Icon)
        Me.GroupBox10.Controls.Add(Me.btnBottomRight_Icon)
        Me.GroupBox10.Location = New System.Drawing.Point(400, 64)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(120, 120)
        Me.GroupBox10.Text = "Alignment"
        resources.ApplyResources(Me.GroupBox10, "GroupBox10")
        '
        'btnTopLeft_Icon
        '
        Me.btnTopLeft_Icon.Location = New System.Drawing.Point(8, 20)
        Me.btnTopLeft_Icon.Name = "btnTopLeft_Icon"
        Me.btnTopLeft_Icon.Size = New System.Drawing.Size(32, 26)
        Me.btnTopLeft_Icon.Text = "TL"
        resources.ApplyResources(Me.btnTopLeft_Icon, "btnTopLeft_Icon")
        '
        'btnTopCenter_Icon
        '
        Me.btnTopCenter_Icon.Location = New System.Drawing.Point(44, 20)
        Me.btnTopCenter_Icon.Name = "btnTopCenter_Icon"
        Me.btnTopCenter_Icon.Size = New System.Drawing.Size(32, 26)
        Me.btnTopCenter_Icon.Text = "T"
        resources.ApplyResources(Me.btnTopCenter_Icon, "btnTopCenter_Icon")
        '
        'btnTopRight_Icon
        '
        Me.btnTopRight_Icon.Location = New System.Drawing.Point(80, 20)
        Me.btnTopRight_Icon.Name = "btnTopRight_Icon"
        Me.btnTopRight_Icon.Size = New System.Drawing.Size(32, 26)
        Me.btnTopRight_Icon.Text = "TR"
        resources.ApplyResources(Me.btnTopRight_Icon, "btnTopRight_Icon")
        '
        'btnMidLeft_Icon
        '
        Me.btnMidLeft_Icon.Location = New System.Drawing.Point(8, 50)
        Me.btnMidLeft_Icon.Name = "btnMidLeft_Icon"
        Me.btnMidLeft_Icon.Size = New System.Drawing.Size(32, 26)
        Me.btnMidLeft_Icon.Text = "L"
        resources.ApplyResources(Me.btnMidLeft_Icon, "btnMidLeft_Icon")
        '
        'btnMidCenter_Icon
        '
        Me.btnMidCenter_Icon.Location = New System.Drawing.Point(44, 50)
        Me.btnMidCenter_Icon.Name = "btnMidCenter_Icon"
        Me.btnMidCenter_Icon.Size = New System.Drawing.Size(32, 26)
        Me.btnMidCenter_Icon.Text = "C"
        resources.ApplyResources(Me.btnMidCenter_Icon, "btnMidCenter_Icon")
        '
        'btnMidRight_Icon
        '
        Me.btnMidRight_Icon.Location = New System.Drawing.Point(80, 50)
        Me.btnMidRight_Icon.Name = "btnMidRight_Icon"
        Me.btnMidRight_Icon.Size = New System.Drawing.Size(32, 26)
        Me.btnMidRight_Icon.Text = "R"
        resources.ApplyResources(Me.btnMidRight_Icon, "btnMidRight_Icon")
        '
        'btnBottomLeft_Icon
        '
        Me.btnBottomLeft_Icon.Location = New System.Drawing.Point(8, 80)
        Me.btnBottomLeft_Icon.Name = "btnBottomLeft_Icon"
        Me.btnBottomLeft_Icon.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomLeft_Icon.Text = "BL"
        resources.ApplyResources(Me.btnBottomLeft_Icon, "btnBottomLeft_Icon")
        '
        'btnBottomCenter_Icon
        '
        Me.btnBottomCenter_Icon.Location = New System.Drawing.Point(44, 80)
        Me.btnBottomCenter_Icon.Name = "btnBottomCenter_Icon"
        Me.btnBottomCenter_Icon.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomCenter_Icon.Text = "B"
        resources.ApplyResources(Me.btnBottomCenter_Icon, "btnBottomCenter_Icon")
        '
        'btnBottomRight_Icon
        '
        Me.btnBottomRight_Icon.Location = New System.Drawing.Point(80, 80)
        Me.btnBottomRight_Icon.Name = "btnBottomRight_Icon"
        Me.btnBottomRight_Icon.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomRight_Icon.Text = "BR"
        resources.ApplyResources(Me.btnBottomRight_Icon, "btnBottomRight_Icon")
        '
        'cbMask_Icon
        '
        Me.cbMask_Icon.AutoSize = True
        Me.cbMask_Icon.Location = New System.Drawing.Point(8, 10)
        Me.cbMask_Icon.Name = "cbMask_Icon"
        Me.cbMask_Icon.Size = New System.Drawing.Size(200, 17)
        Me.cbMask_Icon.Text = "Draw a mask over the picture"
        resources.ApplyResources(Me.cbMask_Icon, "cbMask_Icon")
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(8, 42)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(76, 13)
        Me.Label67.Text = "Mask colour:"
        resources.ApplyResources(Me.Label67, "Label67")
        '
        'lblMask_Icon
        '
        Me.lblMask_Icon.BackColor = System.Drawing.Color.White
        Me.lblMask_Icon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMask_Icon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMask_Icon.Location = New System.Drawing.Point(110, 38)
        Me.lblMask_Icon.Name = "lblMask_Icon"
        Me.lblMask_Icon.Size = New System.Drawing.Size(40, 20)
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(8, 74)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(82, 13)
        Me.Label63.Text = "Transparency:"
        resources.ApplyResources(Me.Label63, "Label63")
        '
        'sbMaskTrans_Icon
        '
        Me.sbMaskTrans_Icon.LargeChange = 1
        Me.sbMaskTrans_Icon.Location = New System.Drawing.Point(110, 72)
        Me.sbMaskTrans_Icon.Maximum = 255
        Me.sbMaskTrans_Icon.Name = "sbMaskTrans_Icon"
        Me.sbMaskTrans_Icon.Size = New System.Drawing.Size(255, 17)
        Me.sbMaskTrans_Icon.Value = 150
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(8, 102)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(82, 13)
        Me.Label65.Text = "Mask opacity:"
        resources.ApplyResources(Me.Label65, "Label65")
        '
        'lblMaskTrans_Icon
        '
        Me.lblMaskTrans_Icon.AutoSize = True
        Me.lblMaskTrans_Icon.Location = New System.Drawing.Point(110, 102)
        Me.lblMaskTrans_Icon.Name = "lblMaskTrans_Icon"
        Me.lblMaskTrans_Icon.Size = New System.Drawing.Size(60, 13)
        Me.lblMaskTrans_Icon.Text = "105/255"
        '
        'pbFileV
        '
        Me.pbFileV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbFileV.Location = New System.Drawing.Point(6, 6)
        Me.pbFileV.MaximumSize = New System.Drawing.Size(258, 194)
        Me.pbFileV.MinimumSize = New System.Drawing.Size(258, 194)
        Me.pbFileV.Name = "pbFileV"
        Me.pbFileV.Size = New System.Drawing.Size(258, 194)
        '
        'sbYShift_File
        '
        Me.sbYShift_File.Location = New System.Drawing.Point(266, 6)
        Me.sbYShift_File.Name = "sbYShift_File"
        Me.sbYShift_File.Size = New System.Drawing.Size(17, 194)
        '
        'sbXShift_File
        '
        Me.sbXShift_File.Location = New System.Drawing.Point(6, 202)
        Me.sbXShift_File.Name = "sbXShift_File"
        Me.sbXShift_File.Size = New System.Drawing.Size(258, 17)
        '
        'lblShiftInfo_File
        '
        Me.lblShiftInfo_File.AutoSize = True
        Me.lblShiftInfo_File.Location = New System.Drawing.Point(296, 10)
        Me.lblShiftInfo_File.Name = "lblShiftInfo_File"
        Me.lblShiftInfo_File.Size = New System.Drawing.Size(36, 13)
        Me.lblShiftInfo_File.Text = "Shift:"
        resources.ApplyResources(Me.lblShiftInfo_File, "lblShiftInfo_File")
        '
        'lblShift_File
        '
        Me.lblShift_File.Location = New System.Drawing.Point(350, 10)
        Me.lblShift_File.Name = "lblShift_File"
        Me.lblShift_File.Size = New System.Drawing.Size(120, 30)
        Me.lblShift_File.Text = "X:0  Y:0"
        '
        'lblScaleInfo_File
        '
        Me.lblScaleInfo_File.AutoSize = True
        Me.lblScaleInfo_File.Location = New System.Drawing.Point(296, 46)
        Me.lblScaleInfo_File.Name = "lblScaleInfo_File"
        Me.lblScaleInfo_File.Size = New System.Drawing.Size(37, 13)
        Me.lblScaleInfo_File.Text = "Scale:"
        resources.ApplyResources(Me.lblScaleInfo_File, "lblScaleInfo_File")
        '
        'lblScale_File
        '
        Me.lblScale_File.AutoSize = True
        Me.lblScale_File.Location = New System.Drawing.Point(350, 46)
        Me.lblScale_File.Name = "lblScale_File"
        Me.lblScale_File.Size = New System.Drawing.Size(60, 13)
        Me.lblScale_File.Text = "100%"
        '
        'pnEdit_File
        '
        Me.pnEdit_File.Controls.Add(Me.TabControl4)
        Me.pnEdit_File.Location = New System.Drawing.Point(0, 226)
        Me.pnEdit_File.Name = "pnEdit_File"
        Me.pnEdit_File.Size = New System.Drawing.Size(692, 400)
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.TabPage6)
        Me.TabControl4.Controls.Add(Me.TabPage8)
        Me.TabControl4.Controls.Add(Me.TabPage15)
        Me.TabControl4.Location = New System.Drawing.Point(6, 0)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.Size = New System.Drawing.Size(680, 394)
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.gpImg_File)
        Me.TabPage6.Controls.Add(Me.Label18)
        Me.TabPage6.Controls.Add(Me.cbSizeMFile)
        Me.TabPage6.Controls.Add(Me.Label15)
        Me.TabPage6.Controls.Add(Me.lblBG_File)
        Me.TabPage6.Controls.Add(Me.Label20)
        Me.TabPage6.Controls.Add(Me.sbScale_File)
        Me.TabPage6.Controls.Add(Me.tBarFile)
        Me.TabPage6.Controls.Add(Me.GroupBox12)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(672, 368)
        Me.TabPage6.Text = "Picture"
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.cbMask_File)
        Me.TabPage8.Controls.Add(Me.Label51)
        Me.TabPage8.Controls.Add(Me.lblMask_File)
        Me.TabPage8.Controls.Add(Me.Label59)
        Me.TabPage8.Controls.Add(Me.sbMaskTrans_File)
        Me.TabPage8.Controls.Add(Me.Label58)
        Me.TabPage8.Controls.Add(Me.lblMaskTrans_File)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(672, 368)
        Me.TabPage8.Text = "Mask"
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.Label35)
        Me.TabPage15.Controls.Add(Me.lbl05)
        Me.TabPage15.Controls.Add(Me.Label36)
        Me.TabPage15.Controls.Add(Me.lbl06)
        Me.TabPage15.Controls.Add(Me.Label37)
        Me.TabPage15.Controls.Add(Me.lbl07)
        Me.TabPage15.Controls.Add(Me.Label38)
        Me.TabPage15.Controls.Add(Me.lbl08)
        Me.TabPage15.Controls.Add(Me.Label39)
        Me.TabPage15.Controls.Add(Me.lbl09)
        Me.TabPage15.Controls.Add(Me.Label40)
        Me.TabPage15.Controls.Add(Me.lbl10)
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Size = New System.Drawing.Size(672, 368)
        Me.TabPage15.Text = "Colours"
        resources.ApplyResources(Me.TabPage15, "TabPage15")
        '
        'cbLink_File
        '
        Me.cbLink_File.AutoSize = True
        Me.cbLink_File.Location = New System.Drawing.Point(296, 80)
        Me.cbLink_File.Name = "cbLink_File"
        Me.cbLink_File.Size = New System.Drawing.Size(260, 17)
        Me.cbLink_File.Text = "Link the Info screen to this picture"
        Me.cbLink_File.Visible = False
        resources.ApplyResources(Me.cbLink_File, "cbLink_File")
        '
        'gpImg_File
        '
        Me.gpImg_File.Controls.Add(Me.Label10)
        Me.gpImg_File.Controls.Add(Me.txtImgPath_File)
        Me.gpImg_File.Controls.Add(Me.btnLoadImg_File)
        Me.gpImg_File.Controls.Add(Me.btnClearImg_File)
        Me.gpImg_File.Location = New System.Drawing.Point(6, 6)
        Me.gpImg_File.Name = "gpImg_File"
        Me.gpImg_File.Size = New System.Drawing.Size(660, 52)
        Me.gpImg_File.Text = "Picture file"
        resources.ApplyResources(Me.gpImg_File, "gpImg_File")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(34, 13)
        Me.Label10.Text = "File:"
        resources.ApplyResources(Me.Label10, "Label10")
        '
        'txtImgPath_File
        '
        Me.txtImgPath_File.Location = New System.Drawing.Point(44, 18)
        Me.txtImgPath_File.Name = "txtImgPath_File"
        Me.txtImgPath_File.Size = New System.Drawing.Size(420, 20)
        '
        'btnLoadImg_File
        '
        Me.btnLoadImg_File.Location = New System.Drawing.Point(472, 17)
        Me.btnLoadImg_File.Name = "btnLoadImg_File"
        Me.btnLoadImg_File.Size = New System.Drawing.Size(85, 24)
        Me.btnLoadImg_File.Text = "Load..."
        resources.ApplyResources(Me.btnLoadImg_File, "btnLoadImg_File")
        '
        'btnClearImg_File
        '
        Me.btnClearImg_File.Location = New System.Drawing.Point(563, 17)
        Me.btnClearImg_File.Name = "btnClearImg_File"
        Me.btnClearImg_File.Size = New System.Drawing.Size(85, 24)
        Me.btnClearImg_File.Text = "Clear"
        resources.ApplyResources(Me.btnClearImg_File, "btnClearImg_File")
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 72)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 13)
        Me.Label18.Text = "Size mode:"
        resources.ApplyResources(Me.Label18, "Label18")
        '
        'cbSizeMFile
        '
        Me.cbSizeMFile.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSizeMFile.Items.AddRange(New Object() {"No change", "Fit screen", "Fit height", "Fit width", "Stretch", "Scale", "Zoom"})
        Me.cbSizeMFile.Location = New System.Drawing.Point(130, 68)
        Me.cbSizeMFile.Name = "cbSizeMFile"
        Me.cbSizeMFile.Size = New System.Drawing.Size(140, 21)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 104)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(112, 13)
        Me.Label15.Text = "Background colour:"
        resources.ApplyResources(Me.Label15, "Label15")
        '
        'lblBG_File
        '
        Me.lblBG_File.BackColor = System.Drawing.Color.White
        Me.lblBG_File.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBG_File.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBG_File.Location = New System.Drawing.Point(130, 100)
        Me.lblBG_File.Name = "lblBG_File"
        Me.lblBG_File.Size = New System.Drawing.Size(40, 20)
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 136)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 13)
        Me.Label20.Text = "Scale (%):"
        resources.ApplyResources(Me.Label20, "Label20")
        '
        'sbScale_File
        '
        Me.sbScale_File.LargeChange = 1
        Me.sbScale_File.Location = New System.Drawing.Point(130, 134)
        Me.sbScale_File.Maximum = 1000
        Me.sbScale_File.Name = "sbScale_File"
        Me.sbScale_File.Size = New System.Drawing.Size(250, 17)
        '
        'tBarFile
        '
        Me.tBarFile.LargeChange = 100
        Me.tBarFile.Location = New System.Drawing.Point(124, 156)
        Me.tBarFile.Maximum = 10000
        Me.tBarFile.Name = "tBarFile"
        Me.tBarFile.Size = New System.Drawing.Size(262, 45)
        Me.tBarFile.SmallChange = 10
        Me.tBarFile.TickFrequency = 1000
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.btnTopLeft_File)
        Me.GroupBox12.Controls.Add(Me.btnTopCenter_File)
        Me.GroupBox12.Controls.Add(Me.btnTopRight_File)
        Me.GroupBox12.Controls.Add(Me.btnMidLeft_File)
        Me.GroupBox12.Controls.Add(Me.btnMidCenter_File)
        Me.GroupBox12.Controls.Add(Me.btnMidRight_File)
        Me.GroupBox12.Controls.Add(Me.btnBottomLeft_File)
        Me.GroupBox12.Controls.Add(Me.btnBottomCenter_File)
        Me.GroupBox12.Controls.Add(Me.btnBottomRight_File)
        Me.GroupBox12.Location = New System.Drawing.Point(400, 64)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(120, 120)
        Me.GroupBox12.Text = "Alignment"
        resources.ApplyResources(Me.GroupBox12, "GroupBox12")
        '
        'btnTopLeft_File
        '
        Me.btnTopLeft_File.Location = New System.Drawing.Point(8, 20)
        Me.btnTopLeft_File.Name = "btnTopLeft_File"
        Me.btnTopLeft_File.Size = New System.Drawing.Size(32, 26)
        Me.btnTopLeft_File.Text = "TL"
        resources.ApplyResources(Me.btnTopLeft_File, "btnTopLeft_File")
        '
        'btnTopCenter_File
        '
        Me.btnTopCenter_File.Location = New System.Drawing.Point(44, 20)
        Me.btnTopCenter_File.Name = "btnTopCenter_File"
        Me.btnTopCenter_File.Size = New System.Drawing.Size(32, 26)
        Me.btnTopCenter_File.Text = "T"
        resources.ApplyResources(Me.btnTopCenter_File, "btnTopCenter_File")
        '
        'btnTopRight_File
        '
        Me.btnTopRight_File.Location = New System.Drawing.Point(80, 20)
        Me.btnTopRight_File.Name = "btnTopRight_File"
        Me.btnTopRight_File.Size = New System.Drawing.Size(32, 26)
        Me.btnTopRight_File.Text = "TR"
        resources.ApplyResources(Me.btnTopRight_File, "btnTopRight_File")
        '
        'btnMidLeft_File
        '
        Me.btnMidLeft_File.Location = New System.Drawing.Point(8, 50)
        Me.btnMidLeft_File.Name = "btnMidLeft_File"
        Me.btnMidLeft_File.Size = New System.Drawing.Size(32, 26)
        Me.btnMidLeft_File.Text = "L"
        resources.ApplyResources(Me.btnMidLeft_File, "btnMidLeft_File")
        '
        'btnMidCenter_File
        '
        Me.btnMidCenter_File.Location = New System.Drawing.Point(44, 50)
        Me.btnMidCenter_File.Name = "btnMidCenter_File"
        Me.btnMidCenter_File.Size = New System.Drawing.Size(32, 26)
        Me.btnMidCenter_File.Text = "C"
        resources.ApplyResources(Me.btnMidCenter_File, "btnMidCenter_File")
        '
        'btnMidRight_File
        '
        Me.btnMidRight_File.Location = New System.Drawing.Point(80, 50)
        Me.btnMidRight_File.Name = "btnMidRight_File"
        Me.btnMidRight_File.Size = New System.Drawing.Size(32, 26)
        Me.btnMidRight_File.Text = "R"
        resources.ApplyResources(Me.btnMidRight_File, "btnMidRight_File")
        '
        'btnBottomLeft_File
        '
        Me.btnBottomLeft_File.Location = New System.Drawing.Point(8, 80)
        Me.btnBottomLeft_File.Name = "btnBottomLeft_File"
        Me.btnBottomLeft_File.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomLeft_File.Text = "BL"
        resources.ApplyResources(Me.btnBottomLeft_File, "btnBottomLeft_File")
        '
        'btnBottomCenter_File
        '
        Me.btnBottomCenter_File.Location = New System.Drawing.Point(44, 80)
        Me.btnBottomCenter_File.Name = "btnBottomCenter_File"
        Me.btnBottomCenter_File.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomCenter_File.Text = "B"
        resources.ApplyResources(Me.btnBottomCenter_File, "btnBottomCenter_File")
        '
        'btnBottomRight_File
        '
        Me.btnBottomRight_File.Location = New System.Drawing.Point(80, 80)
        Me.btnBottomRight_File.Name = "btnBottomRight_File"
        Me.btnBottomRight_File.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomRight_File.Text = "BR"
        resources.ApplyResources(Me.btnBottomRight_File, "btnBottomRight_File")
        '
        'cbMask_File
        '
        Me.cbMask_File.AutoSize = True
        Me.cbMask_File.Location = New System.Drawing.Point(8, 10)
        Me.cbMask_File.Name = "cbMask_File"
        Me.cbMask_File.Size = New System.Drawing.Size(200, 17)
        Me.cbMask_File.Text = "Draw a mask over the picture"
        resources.ApplyResources(Me.cbMask_File, "cbMask_File")
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(8, 42)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(76, 13)
        Me.Label51.Text = "Mask colour:"
        resources.ApplyResources(Me.Label51, "Label51")
        '
        'lblMask_File
        '
        Me.lblMask_File.BackColor = System.Drawing.Color.White
        Me.lblMask_File.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMask_File.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMask_File.Location = New System.Drawing.Point(110, 38)
        Me.lblMask_File.Name = "lblMask_File"
        Me.lblMask_File.Size = New System.Drawing.Size(40, 20)
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(8, 74)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(82, 13)
        Me.Label59.Text = "Transparency:"
        resources.ApplyResources(Me.Label59, "Label59")
        '
        'sbMaskTrans_File
        '
        Me.sbMaskTrans_File.LargeChange = 1
        Me.sbMaskTrans_File.Location = New System.Drawing.Point(110, 72)
        Me.sbMaskTrans_File.Maximum = 255
        Me.sbMaskTrans_File.Name = "sbMaskTrans_File"
        Me.sbMaskTrans_File.Size = New System.Drawing.Size(255, 17)
        Me.sbMaskTrans_File.Value = 150
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(8, 102)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(82, 13)
        Me.Label58.Text = "Mask opacity:"
        resources.ApplyResources(Me.Label58, "Label58")
        '
        'lblMaskTrans_File
        '
        Me.lblMaskTrans_File.AutoSize = True
        Me.lblMaskTrans_File.Location = New System.Drawing.Point(110, 102)
        Me.lblMaskTrans_File.Name = "lblMaskTrans_File"
        Me.lblMaskTrans_File.Size = New System.Drawing.Size(60, 13)
        Me.lblMaskTrans_File.Text = "105/255"
        '
        'pbInfoV
        '
        Me.pbInfoV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbInfoV.Location = New System.Drawing.Point(6, 6)
        Me.pbInfoV.MaximumSize = New System.Drawing.Size(258, 194)
        Me.pbInfoV.MinimumSize = New System.Drawing.Size(258, 194)
        Me.pbInfoV.Name = "pbInfoV"
        Me.pbInfoV.Size = New System.Drawing.Size(258, 194)
        '
        'sbYShift_Info
        '
        Me.sbYShift_Info.Location = New System.Drawing.Point(266, 6)
        Me.sbYShift_Info.Name = "sbYShift_Info"
        Me.sbYShift_Info.Size = New System.Drawing.Size(17, 194)
        '
        'sbXShift_Info
        '
        Me.sbXShift_Info.Location = New System.Drawing.Point(6, 202)
        Me.sbXShift_Info.Name = "sbXShift_Info"
        Me.sbXShift_Info.Size = New System.Drawing.Size(258, 17)
        '
        'lblShiftInfo_Info
        '
        Me.lblShiftInfo_Info.AutoSize = True
        Me.lblShiftInfo_Info.Location = New System.Drawing.Point(296, 10)
        Me.lblShiftInfo_Info.Name = "lblShiftInfo_Info"
        Me.lblShiftInfo_Info.Size = New System.Drawing.Size(36, 13)
        Me.lblShiftInfo_Info.Text = "Shift:"
        resources.ApplyResources(Me.lblShiftInfo_Info, "lblShiftInfo_Info")
        '
        'lblShift_Info
        '
        Me.lblShift_Info.Location = New System.Drawing.Point(350, 10)
        Me.lblShift_Info.Name = "lblShift_Info"
        Me.lblShift_Info.Size = New System.Drawing.Size(120, 30)
        Me.lblShift_Info.Text = "X:0  Y:0"
        '
        'lblScaleInfo_Info
        '
        Me.lblScaleInfo_Info.AutoSize = True
        Me.lblScaleInfo_Info.Location = New System.Drawing.Point(296, 46)
        Me.lblScaleInfo_Info.Name = "lblScaleInfo_Info"
        Me.lblScaleInfo_Info.Size = New System.Drawing.Size(37, 13)
        Me.lblScaleInfo_Info.Text = "Scale:"
        resources.ApplyResources(Me.lblScaleInfo_Info, "lblScaleInfo_Info")
        '
        'lblScale_Info
        '
        Me.lblScale_Info.AutoSize = True
        Me.lblScale_Info.Location = New System.Drawing.Point(350, 46)
        Me.lblScale_Info.Name = "lblScale_Info"
        Me.lblScale_Info.Size = New System.Drawing.Size(60, 13)
        Me.lblScale_Info.Text = "100%"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TabControl5)
        Me.Panel1.Location = New System.Drawing.Point(0, 226)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(692, 400)
        '
        'TabControl5
        '
        Me.TabControl5.Controls.Add(Me.TabPage7)
        Me.TabControl5.Controls.Add(Me.TabPage9)
        Me.TabControl5.Controls.Add(Me.TabPage12)
        Me.TabControl5.Location = New System.Drawing.Point(6, 0)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.Size = New System.Drawing.Size(680, 394)
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.gpImg_Info)
        Me.TabPage7.Controls.Add(Me.Label24)
        Me.TabPage7.Controls.Add(Me.cbSizeMInfo)
        Me.TabPage7.Controls.Add(Me.Label21)
        Me.TabPage7.Controls.Add(Me.lblBG_Info)
        Me.TabPage7.Controls.Add(Me.Label26)
        Me.TabPage7.Controls.Add(Me.sbScale_Info)
        Me.TabPage7.Controls.Add(Me.tBarInfo)
        Me.TabPage7.Controls.Add(Me.GroupBox13)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(672, 368)
        Me.TabPage7.Text = "Picture"
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.cbMask_Info)
        Me.TabPage9.Controls.Add(Me.Label64)
        Me.TabPage9.Controls.Add(Me.lblMask_Info)
        Me.TabPage9.Controls.Add(Me.Label61)
        Me.TabPage9.Controls.Add(Me.sbMaskTrans_Info)
        Me.TabPage9.Controls.Add(Me.Label62)
        Me.TabPage9.Controls.Add(Me.lblMaskTrans_Info)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(672, 368)
        Me.TabPage9.Text = "Mask"
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.Label47)
        Me.TabPage12.Controls.Add(Me.lbl11)
        Me.TabPage12.Controls.Add(Me.Label48)
        Me.TabPage12.Controls.Add(Me.lbl12)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(672, 368)
        Me.TabPage12.Text = "Colours"
        resources.ApplyResources(Me.TabPage12, "TabPage12")
        '
        'cbLink_Info
        '
        Me.cbLink_Info.AutoSize = True
        Me.cbLink_Info.Location = New System.Drawing.Point(296, 80)
        Me.cbLink_Info.Name = "cbLink_Info"
        Me.cbLink_Info.Size = New System.Drawing.Size(260, 17)
        Me.cbLink_Info.Text = "Linked to the File screen"
        resources.ApplyResources(Me.cbLink_Info, "cbLink_Info")
        '
        'gpImg_Info
        '
        Me.gpImg_Info.Controls.Add(Me.Label11)
        Me.gpImg_Info.Controls.Add(Me.txtImgPath_Info)
        Me.gpImg_Info.Controls.Add(Me.btnLoadImg_Info)
        Me.gpImg_Info.Controls.Add(Me.btnClearImg_Info)
        Me.gpImg_Info.Location = New System.Drawing.Point(6, 6)
        Me.gpImg_Info.Name = "gpImg_Info"
        Me.gpImg_Info.Size = New System.Drawing.Size(660, 52)
        Me.gpImg_Info.Text = "Picture file"
        resources.ApplyResources(Me.gpImg_Info, "gpImg_Info")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(34, 13)
        Me.Label11.Text = "File:"
        resources.ApplyResources(Me.Label11, "Label11")
        '
        'txtImgPath_Info
        '
        Me.txtImgPath_Info.Location = New System.Drawing.Point(44, 18)
        Me.txtImgPath_Info.Name = "txtImgPath_Info"
        Me.txtImgPath_Info.Size = New System.Drawing.Size(420, 20)
        '
        'btnLoadImg_Info
        '
        Me.btnLoadImg_Info.Location = New System.Drawing.Point(472, 17)
        Me.btnLoadImg_Info.Name = "btnLoadImg_Info"
        Me.btnLoadImg_Info.Size = New System.Drawing.Size(85, 24)
        Me.btnLoadImg_Info.Text = "Load..."
        resources.ApplyResources(Me.btnLoadImg_Info, "btnLoadImg_Info")
        '
        'btnClearImg_Info
        '
        Me.btnClearImg_Info.Location = New System.Drawing.Point(563, 17)
        Me.btnClearImg_Info.Name = "btnClearImg_Info"
        Me.btnClearImg_Info.Size = New System.Drawing.Size(85, 24)
        Me.btnClearImg_Info.Text = "Clear"
        resources.ApplyResources(Me.btnClearImg_Info, "btnClearImg_Info")
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(8, 72)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 13)
        Me.Label24.Text = "Size mode:"
        resources.ApplyResources(Me.Label24, "Label24")
        '
        'cbSizeMInfo
        '
        Me.cbSizeMInfo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSizeMInfo.Items.AddRange(New Object() {"No change", "Fit screen", "Fit height", "Fit width", "Stretch", "Scale", "Zoom"})
        Me.cbSizeMInfo.Location = New System.Drawing.Point(130, 68)
        Me.cbSizeMInfo.Name = "cbSizeMInfo"
        Me.cbSizeMInfo.Size = New System.Drawing.Size(140, 21)
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(8, 104)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(112, 13)
        Me.Label21.Text = "Background colour:"
        resources.ApplyResources(Me.Label21, "Label21")
        '
        'lblBG_Info
        '
        Me.lblBG_Info.BackColor = System.Drawing.Color.White
        Me.lblBG_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBG_Info.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBG_Info.Location = New System.Drawing.Point(130, 100)
        Me.lblBG_Info.Name = "lblBG_Info"
        Me.lblBG_Info.Size = New System.Drawing.Size(40, 20)
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(8, 136)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(64, 13)
        Me.Label26.Text = "Scale (%):"
        resources.ApplyResources(Me.Label26, "Label26")
        '
        'sbScale_Info
        '
        Me.sbScale_Info.LargeChange = 1
        Me.sbScale_Info.Location = New System.Drawing.Point(130, 134)
        Me.sbScale_Info.Maximum = 1000
        Me.sbScale_Info.Name = "sbScale_Info"
        Me.sbScale_Info.Size = New System.Drawing.Size(250, 17)
        '
        'tBarInfo
        '
        Me.tBarInfo.LargeChange = 100
        Me.tBarInfo.Location = New System.Drawing.Point(124, 156)
        Me.tBarInfo.Maximum = 10000
        Me.tBarInfo.Name = "tBarInfo"
        Me.tBarInfo.Size = New System.Drawing.Size(262, 45)
        Me.tBarInfo.SmallChange = 10
        Me.tBarInfo.TickFrequency = 1000
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.btnTopLeft_Info)
        Me.GroupBox13.Controls.Add(Me.btnTopCenter_Info)
        Me.GroupBox13.Controls.Add(Me.btnTopRight_Info)
        Me.GroupBox13.Controls.Add(Me.btnMidLeft_Info)
        Me.GroupBox13.Controls.Add(Me.btnMidCenter_Info)
        Me.GroupBox13.Controls.Add(Me.btnMidRight_Info)
        Me.GroupBox13.Controls.Add(Me.btnBottomLeft_Info)
        Me.GroupBox13.Controls.Add(Me.btnBottomCenter_Info)
        Me.GroupBox13.Controls.Add(Me.btnBottomRight_Info)
        Me.GroupBox13.Location = New System.Drawing.Point(400, 64)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(120, 120)
        Me.GroupBox13.Text = "Alignment"
        resources.ApplyResources(Me.GroupBox13, "GroupBox13")
        '
        'btnTopLeft_Info
        '
        Me.btnTopLeft_Info.Location = New System.Drawing.Point(8, 20)
        Me.btnTopLeft_Info.Name = "btnTopLeft_Info"
        Me.btnTopLeft_Info.Size = New System.Drawing.Size(32, 26)
        Me.btnTopLeft_Info.Text = "TL"
        resources.ApplyResources(Me.btnTopLeft_Info, "btnTopLeft_Info")
        '
        'btnTopCenter_Info
        '
        Me.btnTopCenter_Info.Location = New System.Drawing.Point(44, 20)
        Me.btnTopCenter_Info.Name = "btnTopCenter_Info"
        Me.btnTopCenter_Info.Size = New System.Drawing.Size(32, 26)
        Me.btnTopCenter_Info.Text = "T"
        resources.ApplyResources(Me.btnTopCenter_Info, "btnTopCenter_Info")
        '
        'btnTopRight_Info
        '
        Me.btnTopRight_Info.Location = New System.Drawing.Point(80, 20)
        Me.btnTopRight_Info.Name = "btnTopRight_Info"
        Me.btnTopRight_Info.Size = New System.Drawing.Size(32, 26)
        Me.btnTopRight_Info.Text = "TR"
        resources.ApplyResources(Me.btnTopRight_Info, "btnTopRight_Info")
        '
        'btnMidLeft_Info
        '
        Me.btnMidLeft_Info.Location = New System.Drawing.Point(8, 50)
        Me.btnMidLeft_Info.Name = "btnMidLeft_Info"
        Me.btnMidLeft_Info.Size = New System.Drawing.Size(32, 26)
        Me.btnMidLeft_Info.Text = "L"
        resources.ApplyResources(Me.btnMidLeft_Info, "btnMidLeft_Info")
        '
        'btnMidCenter_Info
        '
        Me.btnMidCenter_Info.Location = New System.Drawing.Point(44, 50)
        Me.btnMidCenter_Info.Name = "btnMidCenter_Info"
        Me.btnMidCenter_Info.Size = New System.Drawing.Size(32, 26)
        Me.btnMidCenter_Info.Text = "C"
        resources.ApplyResources(Me.btnMidCenter_Info, "btnMidCenter_Info")
        '
        'btnMidRight_Info
        '
        Me.btnMidRight_Info.Location = New System.Drawing.Point(80, 50)
        Me.btnMidRight_Info.Name = "btnMidRight_Info"
        Me.btnMidRight_Info.Size = New System.Drawing.Size(32, 26)
        Me.btnMidRight_Info.Text = "R"
        resources.ApplyResources(Me.btnMidRight_Info, "btnMidRight_Info")
        '
        'btnBottomLeft_Info
        '
        Me.btnBottomLeft_Info.Location = New System.Drawing.Point(8, 80)
        Me.btnBottomLeft_Info.Name = "btnBottomLeft_Info"
        Me.btnBottomLeft_Info.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomLeft_Info.Text = "BL"
        resources.ApplyResources(Me.btnBottomLeft_Info, "btnBottomLeft_Info")
        '
        'btnBottomCenter_Info
        '
        Me.btnBottomCenter_Info.Location = New System.Drawing.Point(44, 80)
        Me.btnBottomCenter_Info.Name = "btnBottomCenter_Info"
        Me.btnBottomCenter_Info.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomCenter_Info.Text = "B"
        resources.ApplyResources(Me.btnBottomCenter_Info, "btnBottomCenter_Info")
        '
        'btnBottomRight_Info
        '
        Me.btnBottomRight_Info.Location = New System.Drawing.Point(80, 80)
        Me.btnBottomRight_Info.Name = "btnBottomRight_Info"
        Me.btnBottomRight_Info.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomRight_Info.Text = "BR"
        resources.ApplyResources(Me.btnBottomRight_Info, "btnBottomRight_Info")
        '
        'cbMask_Info
        '
        Me.cbMask_Info.AutoSize = True
        Me.cbMask_Info.Location = New System.Drawing.Point(8, 10)
        Me.cbMask_Info.Name = "cbMask_Info"
        Me.cbMask_Info.Size = New System.Drawing.Size(200, 17)
        Me.cbMask_Info.Text = "Draw a mask over the picture"
        resources.ApplyResources(Me.cbMask_Info, "cbMask_Info")
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(8, 42)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(76, 13)
        Me.Label64.Text = "Mask colour:"
        resources.ApplyResources(Me.Label64, "Label64")
        '
        'lblMask_Info
        '
        Me.lblMask_Info.BackColor = System.Drawing.Color.White
        Me.lblMask_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMask_Info.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMask_Info.Location = New System.Drawing.Point(110, 38)
        Me.lblMask_Info.Name = "lblMask_Info"
        Me.lblMask_Info.Size = New System.Drawing.Size(40, 20)
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(8, 74)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(82, 13)
        Me.Label61.Text = "Transparency:"
        resources.ApplyResources(Me.Label61, "Label61")
        '
        'sbMaskTrans_Info
        '
        Me.sbMaskTrans_Info.LargeChange = 1
        Me.sbMaskTrans_Info.Location = New System.Drawing.Point(110, 72)
        Me.sbMaskTrans_Info.Maximum = 255
        Me.sbMaskTrans_Info.Name = "sbMaskTrans_Info"
        Me.sbMaskTrans_Info.Size = New System.Drawing.Size(255, 17)
        Me.sbMaskTrans_Info.Value = 150
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(8, 102)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(82, 13)
        Me.Label62.Text = "Mask opacity:"
        resources.ApplyResources(Me.Label62, "Label62")
        '
        'lblMaskTrans_Info
        '
        Me.lblMaskTrans_Info.AutoSize = True
        Me.lblMaskTrans_Info.Location = New System.Drawing.Point(110, 102)
        Me.lblMaskTrans_Info.Name = "lblMaskTrans_Info"
        Me.lblMaskTrans_Info.Size = New System.Drawing.Size(60, 13)
        Me.lblMaskTrans_Info.Text = "105/255"
        '
        'pbGBAV
        '
        Me.pbGBAV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGBAV.Location = New System.Drawing.Point(6, 6)
        Me.pbGBAV.MaximumSize = New System.Drawing.Size(258, 194)
        Me.pbGBAV.MinimumSize = New System.Drawing.Size(258, 194)
        Me.pbGBAV.Name = "pbGBAV"
        Me.pbGBAV.Size = New System.Drawing.Size(258, 194)
        '
        'sbYShift_GBA
        '
        Me.sbYShift_GBA.Location = New System.Drawing.Point(266, 6)
        Me.sbYShift_GBA.Name = "sbYShift_GBA"
        Me.sbYShift_GBA.Size = New System.Drawing.Size(17, 194)
        '
        'sbXShift_GBA
        '
        Me.sbXShift_GBA.Location = New System.Drawing.Point(6, 202)
        Me.sbXShift_GBA.Name = "sbXShift_GBA"
        Me.sbXShift_GBA.Size = New System.Drawing.Size(258, 17)
        '
        'lblShiftInfo_GBA
        '
        Me.lblShiftInfo_GBA.AutoSize = True
        Me.lblShiftInfo_GBA.Location = New System.Drawing.Point(296, 10)
        Me.lblShiftInfo_GBA.Name = "lblShiftInfo_GBA"
        Me.lblShiftInfo_GBA.Size = New System.Drawing.Size(36, 13)
        Me.lblShiftInfo_GBA.Text = "Shift:"
        resources.ApplyResources(Me.lblShiftInfo_GBA, "lblShiftInfo_GBA")
        '
        'lblShift_GBA
        '
        Me.lblShift_GBA.Location = New System.Drawing.Point(350, 10)
        Me.lblShift_GBA.Name = "lblShift_GBA"
        Me.lblShift_GBA.Size = New System.Drawing.Size(120, 30)
        Me.lblShift_GBA.Text = "X:0  Y:0"
        '
        'lblScaleInfo_GBA
        '
        Me.lblScaleInfo_GBA.AutoSize = True
        Me.lblScaleInfo_GBA.Location = New System.Drawing.Point(296, 46)
        Me.lblScaleInfo_GBA.Name = "lblScaleInfo_GBA"
        Me.lblScaleInfo_GBA.Size = New System.Drawing.Size(37, 13)
        Me.lblScaleInfo_GBA.Text = "Scale:"
        resources.ApplyResources(Me.lblScaleInfo_GBA, "lblScaleInfo_GBA")
        '
        'lblScale_GBA
        '
        Me.lblScale_GBA.AutoSize = True
        Me.lblScale_GBA.Location = New System.Drawing.Point(350, 46)
        Me.lblScale_GBA.Name = "lblScale_GBA"
        Me.lblScale_GBA.Size = New System.Drawing.Size(60, 13)
        Me.lblScale_GBA.Text = "100%"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TabControl6)
        Me.Panel2.Location = New System.Drawing.Point(0, 226)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(692, 400)
        '
        'TabControl6
        '
        Me.TabControl6.Controls.Add(Me.TabPage18)
        Me.TabControl6.Controls.Add(Me.TabPage17)
        Me.TabControl6.Location = New System.Drawing.Point(6, 0)
        Me.TabControl6.Name = "TabControl6"
        Me.TabControl6.Size = New System.Drawing.Size(680, 394)
        '
        'TabPage18
        '
        Me.TabPage18.Controls.Add(Me.gpImg_GBA)
        Me.TabPage18.Controls.Add(Me.Label78)
        Me.TabPage18.Controls.Add(Me.cbSizeMGBA)
        Me.TabPage18.Controls.Add(Me.Label77)
        Me.TabPage18.Controls.Add(Me.lblBG_GBA)
        Me.TabPage18.Controls.Add(Me.Label76)
        Me.TabPage18.Controls.Add(Me.sbScale_GBA)
        Me.TabPage18.Controls.Add(Me.tBarGBA)
        Me.TabPage18.Controls.Add(Me.GroupBox9)
        Me.TabPage18.Location = New System.Drawing.Point(4, 22)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Size = New System.Drawing.Size(672, 368)
        Me.TabPage18.Text = "Picture"
        resources.ApplyResources(Me.TabPage18, "TabPage18")
        '
        'TabPage17
        '
        Me.TabPage17.Controls.Add(Me.cbMask_GBA)
        Me.TabPage17.Controls.Add(Me.Label73)
        Me.TabPage17.Controls.Add(Me.lblMask_GBA)
        Me.TabPage17.Controls.Add(Me.Label69)
        Me.TabPage17.Controls.Add(Me.sbMaskTrans_GBA)
        Me.TabPage17.Controls.Add(Me.Label71)
        Me.TabPage17.Controls.Add(Me.lblMaskTrans_GBA)
        Me.TabPage17.Location = New System.Drawing.Point(4, 22)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Size = New System.Drawing.Size(672, 368)
        Me.TabPage17.Text = "Mask"
        resources.ApplyResources(Me.TabPage17, "TabPage17")
        '
        'gpImg_GBA
        '
        Me.gpImg_GBA.Controls.Add(Me.Label2)
        Me.gpImg_GBA.Controls.Add(Me.txtImgPath_GBA)
        Me.gpImg_GBA.Controls.Add(Me.btnLoadImg_GBA)
        Me.gpImg_GBA.Controls.Add(Me.btnClearImg_GBA)
        Me.gpImg_GBA.Location = New System.Drawing.Point(6, 6)
        Me.gpImg_GBA.Name = "gpImg_GBA"
        Me.gpImg_GBA.Size = New System.Drawing.Size(660, 52)
        Me.gpImg_GBA.Text = "Picture file"
        resources.ApplyResources(Me.gpImg_GBA, "gpImg_GBA")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.Text = "File:"
        resources.ApplyResources(Me.Label2, "Label2")
        '
        'txtImgPath_GBA
        '
        Me.txtImgPath_GBA.Location = New System.Drawing.Point(44, 18)
        Me.txtImgPath_GBA.Name = "txtImgPath_GBA"
        Me.txtImgPath_GBA.Size = New System.Drawing.Size(420, 20)
        '
        'btnLoadImg_GBA
        '
        Me.btnLoadImg_GBA.Location = New System.Drawing.Point(472, 17)
        Me.btnLoadImg_GBA.Name = "btnLoadImg_GBA"
        Me.btnLoadImg_GBA.Size = New System.Drawing.Size(85, 24)
        Me.btnLoadImg_GBA.Text = "Load..."
        resources.ApplyResources(Me.btnLoadImg_GBA, "btnLoadImg_GBA")
        '
        'btnClearImg_GBA
        '
        Me.btnClearImg_GBA.Location = New System.Drawing.Point(563, 17)
        Me.btnClearImg_GBA.Name = "btnClearImg_GBA"
        Me.btnClearImg_GBA.Size = New System.Drawing.Size(85, 24)
        Me.btnClearImg_GBA.Text = "Clear"
        resources.ApplyResources(Me.btnClearImg_GBA, "btnClearImg_GBA")
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(8, 72)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(64, 13)
        Me.Label78.Text = "Size mode:"
        resources.ApplyResources(Me.Label78, "Label78")
        '
        'cbSizeMGBA
        '
        Me.cbSizeMGBA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSizeMGBA.Items.AddRange(New Object() {"No change", "Fit screen", "Fit height", "Fit width", "Stretch", "Scale", "Zoom"})
        Me.cbSizeMGBA.Location = New System.Drawing.Point(130, 68)
        Me.cbSizeMGBA.Name = "cbSizeMGBA"
        Me.cbSizeMGBA.Size = New System.Drawing.Size(140, 21)
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(8, 104)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(112, 13)
        Me.Label77.Text = "Background colour:"
        resources.ApplyResources(Me.Label77, "Label77")
        '
        'lblBG_GBA
        '
        Me.lblBG_GBA.BackColor = System.Drawing.Color.White
        Me.lblBG_GBA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBG_GBA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBG_GBA.Location = New System.Drawing.Point(130, 100)
        Me.lblBG_GBA.Name = "lblBG_GBA"
        Me.lblBG_GBA.Size = New System.Drawing.Size(40, 20)
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(8, 136)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(64, 13)
        Me.Label76.Text = "Scale (%):"
        resources.ApplyResources(Me.Label76, "Label76")
        '
        'sbScale_GBA
        '
        Me.sbScale_GBA.LargeChange = 1
        Me.sbScale_GBA.Location = New System.Drawing.Point(130, 134)
        Me.sbScale_GBA.Maximum = 1000
        Me.sbScale_GBA.Name = "sbScale_GBA"
        Me.sbScale_GBA.Size = New System.Drawing.Size(250, 17)
        '
        'tBarGBA
        '
        Me.tBarGBA.LargeChange = 100
        Me.tBarGBA.Location = New System.Drawing.Point(124, 156)
        Me.tBarGBA.Maximum = 10000
        Me.tBarGBA.Name = "tBarGBA"
        Me.tBarGBA.Size = New System.Drawing.Size(262, 45)
        Me.tBarGBA.SmallChange = 10
        Me.tBarGBA.TickFrequency = 1000
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.btnTopLeft_GBA)
        Me.GroupBox9.Controls.Add(Me.btnTopCenter_GBA)
        Me.GroupBox9.Controls.Add(Me.btnTopRight_GBA)
        Me.GroupBox9.Controls.Add(Me.btnMidLeft_GBA)
        Me.GroupBox9.Controls.Add(Me.btnMidCenter_GBA)
        Me.GroupBox9.Controls.Add(Me.btnMidRight_GBA)
        Me.GroupBox9.Controls.Add(Me.btnBottomLeft_GBA)
        Me.GroupBox9.Controls.Add(Me.btnBottomCenter_GBA)
        Me.GroupBox9.Controls.Add(Me.btnBottomRight_GBA)
        Me.GroupBox9.Location = New System.Drawing.Point(400, 64)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(120, 120)
        Me.GroupBox9.Text = "Alignment"
        resources.ApplyResources(Me.GroupBox9, "GroupBox9")
        '
        'btnTopLeft_GBA
        '
        Me.btnTopLeft_GBA.Location = New System.Drawing.Point(8, 20)
        Me.btnTopLeft_GBA.Name = "btnTopLeft_GBA"
        Me.btnTopLeft_GBA.Size = New System.Drawing.Size(32, 26)
        Me.btnTopLeft_GBA.Text = "TL"
        resources.ApplyResources(Me.btnTopLeft_GBA, "btnTopLeft_GBA")
        '
        'btnTopCenter_GBA
        '
        Me.btnTopCenter_GBA.Location = New System.Drawing.Point(44, 20)
        Me.btnTopCenter_GBA.Name = "btnTopCenter_GBA"
        Me.btnTopCenter_GBA.Size = New System.Drawing.Size(32, 26)
        Me.btnTopCenter_GBA.Text = "T"
        resources.ApplyResources(Me.btnTopCenter_GBA, "btnTopCenter_GBA")
        '
        'btnTopRight_GBA
        '
        Me.btnTopRight_GBA.Location = New System.Drawing.Point(80, 20)
        Me.btnTopRight_GBA.Name = "btnTopRight_GBA"
        Me.btnTopRight_GBA.Size = New System.Drawing.Size(32, 26)
        Me.btnTopRight_GBA.Text = "TR"
        resources.ApplyResources(Me.btnTopRight_GBA, "btnTopRight_GBA")
        '
        'btnMidLeft_GBA
        '
        Me.btnMidLeft_GBA.Location = New System.Drawing.Point(8, 50)
        Me.btnMidLeft_GBA.Name = "btnMidLeft_GBA"
        Me.btnMidLeft_GBA.Size = New System.Drawing.Size(32, 26)
        Me.btnMidLeft_GBA.Text = "L"
        resources.ApplyResources(Me.btnMidLeft_GBA, "btnMidLeft_GBA")
        '
        'btnMidCenter_GBA
        '
        Me.btnMidCenter_GBA.Location = New System.Drawing.Point(44, 50)
        Me.btnMidCenter_GBA.Name = "btnMidCenter_GBA"
        Me.btnMidCenter_GBA.Size = New System.Drawing.Size(32, 26)
        Me.btnMidCenter_GBA.Text = "C"
        resources.ApplyResources(Me.btnMidCenter_GBA, "btnMidCenter_GBA")
        '
        'btnMidRight_GBA
        '
        Me.btnMidRight_GBA.Location = New System.Drawing.Point(80, 50)
        Me.btnMidRight_GBA.Name = "btnMidRight_GBA"
        Me.btnMidRight_GBA.Size = New System.Drawing.Size(32, 26)
        Me.btnMidRight_GBA.Text = "R"
        resources.ApplyResources(Me.btnMidRight_GBA, "btnMidRight_GBA")
        '
        'btnBottomLeft_GBA
        '
        Me.btnBottomLeft_GBA.Location = New System.Drawing.Point(8, 80)
        Me.btnBottomLeft_GBA.Name = "btnBottomLeft_GBA"
        Me.btnBottomLeft_GBA.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomLeft_GBA.Text = "BL"
        resources.ApplyResources(Me.btnBottomLeft_GBA, "btnBottomLeft_GBA")
        '
        'btnBottomCenter_GBA
        '
        Me.btnBottomCenter_GBA.Location = New System.Drawing.Point(44, 80)
        Me.btnBottomCenter_GBA.Name = "btnBottomCenter_GBA"
        Me.btnBottomCenter_GBA.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomCenter_GBA.Text = "B"
        resources.ApplyResources(Me.btnBottomCenter_GBA, "btnBottomCenter_GBA")
        '
        'btnBottomRight_GBA
        '
        Me.btnBottomRight_GBA.Location = New System.Drawing.Point(80, 80)
        Me.btnBottomRight_GBA.Name = "btnBottomRight_GBA"
        Me.btnBottomRight_GBA.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomRight_GBA.Text = "BR"
        resources.ApplyResources(Me.btnBottomRight_GBA, "btnBottomRight_GBA")
        '
        'cbMask_GBA
        '
        Me.cbMask_GBA.AutoSize = True
        Me.cbMask_GBA.Location = New System.Drawing.Point(8, 10)
        Me.cbMask_GBA.Name = "cbMask_GBA"
        Me.cbMask_GBA.Size = New System.Drawing.Size(200, 17)
        Me.cbMask_GBA.Text = "Draw a mask over the picture"
        resources.ApplyResources(Me.cbMask_GBA, "cbMask_GBA")
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(8, 42)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(76, 13)
        Me.Label73.Text = "Mask colour:"
        resources.ApplyResources(Me.Label73, "Label73")
        '
        'lblMask_GBA
        '
        Me.lblMask_GBA.BackColor = System.Drawing.Color.White
        Me.lblMask_GBA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMask_GBA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMask_GBA.Location = New System.Drawing.Point(110, 38)
        Me.lblMask_GBA.Name = "lblMask_GBA"
        Me.lblMask_GBA.Size = New System.Drawing.Size(40, 20)
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(8, 74)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(82, 13)
        Me.Label69.Text = "Transparency:"
        resources.ApplyResources(Me.Label69, "Label69")
        '
        'sbMaskTrans_GBA
        '
        Me.sbMaskTrans_GBA.LargeChange = 1
        Me.sbMaskTrans_GBA.Location = New System.Drawing.Point(110, 72)
        Me.sbMaskTrans_GBA.Maximum = 255
        Me.sbMaskTrans_GBA.Name = "sbMaskTrans_GBA"
        Me.sbMaskTrans_GBA.Size = New System.Drawing.Size(255, 17)
        Me.sbMaskTrans_GBA.Value = 150
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(8, 102)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(82, 13)
        Me.Label71.Text = "Mask opacity:"
        resources.ApplyResources(Me.Label71, "Label71")
        '
        'lblMaskTrans_GBA
        '
        Me.lblMaskTrans_GBA.AutoSize = True
        Me.lblMaskTrans_GBA.Location = New System.Drawing.Point(110, 102)
        Me.lblMaskTrans_GBA.Name = "lblMaskTrans_GBA"
        Me.lblMaskTrans_GBA.Size = New System.Drawing.Size(60, 13)
        Me.lblMaskTrans_GBA.Text = "105/255"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 13)
        Me.Label8.Text = "File:"
        resources.ApplyResources(Me.Label8, "Label8")
        '
        'txtImgPath_Ico01
        '
        Me.txtImgPath_Ico01.Location = New System.Drawing.Point(44, 9)
        Me.txtImgPath_Ico01.Name = "txtImgPath_Ico01"
        Me.txtImgPath_Ico01.Size = New System.Drawing.Size(420, 20)
        '
        'btnLoadImg_Ico01
        '
        Me.btnLoadImg_Ico01.Location = New System.Drawing.Point(472, 8)
        Me.btnLoadImg_Ico01.Name = "btnLoadImg_Ico01"
        Me.btnLoadImg_Ico01.Size = New System.Drawing.Size(85, 24)
        Me.btnLoadImg_Ico01.Text = "Load..."
        resources.ApplyResources(Me.btnLoadImg_Ico01, "btnLoadImg_Ico01")
        '
        'btnClearImg_Ico01
        '
        Me.btnClearImg_Ico01.Location = New System.Drawing.Point(563, 8)
        Me.btnClearImg_Ico01.Name = "btnClearImg_Ico01"
        Me.btnClearImg_Ico01.Size = New System.Drawing.Size(85, 24)
        Me.btnClearImg_Ico01.Text = "Clear"
        resources.ApplyResources(Me.btnClearImg_Ico01, "btnClearImg_Ico01")
        '
        'cbCrop_Ico01
        '
        Me.cbCrop_Ico01.AutoSize = True
        Me.cbCrop_Ico01.Location = New System.Drawing.Point(8, 40)
        Me.cbCrop_Ico01.Name = "cbCrop_Ico01"
        Me.cbCrop_Ico01.Size = New System.Drawing.Size(180, 17)
        Me.cbCrop_Ico01.Text = "Crop to the icon slot"
        resources.ApplyResources(Me.cbCrop_Ico01, "cbCrop_Ico01")
        '
        'cbTrans_Ico01
        '
        Me.cbTrans_Ico01.AutoSize = True
        Me.cbTrans_Ico01.Location = New System.Drawing.Point(200, 40)
        Me.cbTrans_Ico01.Name = "cbTrans_Ico01"
        Me.cbTrans_Ico01.Size = New System.Drawing.Size(180, 17)
        Me.cbTrans_Ico01.Text = "Transparent background"
        resources.ApplyResources(Me.cbTrans_Ico01, "cbTrans_Ico01")
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(8, 72)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(112, 13)
        Me.Label31.Text = "Background colour:"
        resources.ApplyResources(Me.Label31, "Label31")
        '
        'lblBG_Ico01
        '
        Me.lblBG_Ico01.BackColor = System.Drawing.Color.White
        Me.lblBG_Ico01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBG_Ico01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBG_Ico01.Location = New System.Drawing.Point(130, 68)
        Me.lblBG_Ico01.Name = "lblBG_Ico01"
        Me.lblBG_Ico01.Size = New System.Drawing.Size(40, 20)
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(8, 104)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(64, 13)
        Me.Label32.Text = "Size mode:"
        resources.ApplyResources(Me.Label32, "Label32")
        '
        'cbSizeMIco01
        '
        Me.cbSizeMIco01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSizeMIco01.Items.AddRange(New Object() {"No change", "Fit screen", "Fit height", "Fit width", "Stretch", "Scale", "Zoom"})
        Me.cbSizeMIco01.Location = New System.Drawing.Point(130, 100)
        Me.cbSizeMIco01.Name = "cbSizeMIco01"
        Me.cbSizeMIco01.Size = New System.Drawing.Size(140, 21)
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(8, 136)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(64, 13)
        Me.Label33.Text = "Scale (%):"
        resources.ApplyResources(Me.Label33, "Label33")
        '
        'sbScale_Ico01
        '
        Me.sbScale_Ico01.LargeChange = 1
        Me.sbScale_Ico01.Location = New System.Drawing.Point(130, 134)
        Me.sbScale_Ico01.Maximum = 1000
        Me.sbScale_Ico01.Name = "sbScale_Ico01"
        Me.sbScale_Ico01.Size = New System.Drawing.Size(200, 17)
        '
        'lblScale_Ico01
        '
        Me.lblScale_Ico01.AutoSize = True
        Me.lblScale_Ico01.Location = New System.Drawing.Point(336, 136)
        Me.lblScale_Ico01.Name = "lblScale_Ico01"
        Me.lblScale_Ico01.Size = New System.Drawing.Size(40, 13)
        Me.lblScale_Ico01.Text = "100%"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(8, 168)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(82, 13)
        Me.Label34.Text = "Shift (X, Y):"
        resources.ApplyResources(Me.Label34, "Label34")
        '
        'sbXShift_Ico01
        '
        Me.sbXShift_Ico01.Location = New System.Drawing.Point(130, 166)
        Me.sbXShift_Ico01.Name = "sbXShift_Ico01"
        Me.sbXShift_Ico01.Size = New System.Drawing.Size(200, 17)
        '
        'sbYShift_Ico01
        '
        Me.sbYShift_Ico01.Location = New System.Drawing.Point(336, 160)
        Me.sbYShift_Ico01.Name = "sbYShift_Ico01"
        Me.sbYShift_Ico01.Size = New System.Drawing.Size(17, 80)
        '
        'lblShift_Ico01
        '
        Me.lblShift_Ico01.Location = New System.Drawing.Point(360, 168)
        Me.lblShift_Ico01.Name = "lblShift_Ico01"
        Me.lblShift_Ico01.Size = New System.Drawing.Size(80, 30)
        Me.lblShift_Ico01.Text = "X:0  Y:0"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(460, 72)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(64, 13)
        Me.Label41.Text = "Alignment:"
        resources.ApplyResources(Me.Label41, "Label41")
        '
        'btnTopLeft_Ico01
        '
        Me.btnTopLeft_Ico01.Location = New System.Drawing.Point(460, 92)
        Me.btnTopLeft_Ico01.Name = "btnTopLeft_Ico01"
        Me.btnTopLeft_Ico01.Size = New System.Drawing.Size(32, 26)
        Me.btnTopLeft_Ico01.Text = "TL"
        resources.ApplyResources(Me.btnTopLeft_Ico01, "btnTopLeft_Ico01")
        '
        'btnTopCenter_Ico01
        '
        Me.btnTopCenter_Ico01.Location = New System.Drawing.Point(496, 92)
        Me.btnTopCenter_Ico01.Name = "btnTopCenter_Ico01"
        Me.btnTopCenter_Ico01.Size = New System.Drawing.Size(32, 26)
        Me.btnTopCenter_Ico01.Text = "T"
        resources.ApplyResources(Me.btnTopCenter_Ico01, "btnTopCenter_Ico01")
        '
        'btnTopRight_Ico01
        '
        Me.btnTopRight_Ico01.Location = New System.Drawing.Point(532, 92)
        Me.btnTopRight_Ico01.Name = "btnTopRight_Ico01"
        Me.btnTopRight_Ico01.Size = New System.Drawing.Size(32, 26)
        Me.btnTopRight_Ico01.Text = "TR"
        resources.ApplyResources(Me.btnTopRight_Ico01, "btnTopRight_Ico01")
        '
        'btnMidLeft_Ico01
        '
        Me.btnMidLeft_Ico01.Location = New System.Drawing.Point(460, 122)
        Me.btnMidLeft_Ico01.Name = "btnMidLeft_Ico01"
        Me.btnMidLeft_Ico01.Size = New System.Drawing.Size(32, 26)
        Me.btnMidLeft_Ico01.Text = "L"
        resources.ApplyResources(Me.btnMidLeft_Ico01, "btnMidLeft_Ico01")
        '
        'btnMidCenter_Ico01
        '
        Me.btnMidCenter_Ico01.Location = New System.Drawing.Point(496, 122)
        Me.btnMidCenter_Ico01.Name = "btnMidCenter_Ico01"
        Me.btnMidCenter_Ico01.Size = New System.Drawing.Size(32, 26)
        Me.btnMidCenter_Ico01.Text = "C"
        resources.ApplyResources(Me.btnMidCenter_Ico01, "btnMidCenter_Ico01")
        '
        'btnMidRight_Ico01
        '
        Me.btnMidRight_Ico01.Location = New System.Drawing.Point(532, 122)
        Me.btnMidRight_Ico01.Name = "btnMidRight_Ico01"
        Me.btnMidRight_Ico01.Size = New System.Drawing.Size(32, 26)
        Me.btnMidRight_Ico01.Text = "R"
        resources.ApplyResources(Me.btnMidRight_Ico01, "btnMidRight_Ico01")
        '
        'btnBottomLeft_Ico01
        '
        Me.btnBottomLeft_Ico01.Location = New System.Drawing.Point(460, 152)
        Me.btnBottomLeft_Ico01.Name = "btnBottomLeft_Ico01"
        Me.btnBottomLeft_Ico01.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomLeft_Ico01.Text = "BL"
        resources.ApplyResources(Me.btnBottomLeft_Ico01, "btnBottomLeft_Ico01")
        '
        'btnBottomCenter_Ico01
        '
        Me.btnBottomCenter_Ico01.Location = New System.Drawing.Point(496, 152)
        Me.btnBottomCenter_Ico01.Name = "btnBottomCenter_Ico01"
        Me.btnBottomCenter_Ico01.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomCenter_Ico01.Text = "B"
        resources.ApplyResources(Me.btnBottomCenter_Ico01, "btnBottomCenter_Ico01")
        '
        'btnBottomRight_Ico01
        '
        Me.btnBottomRight_Ico01.Location = New System.Drawing.Point(532, 152)
        Me.btnBottomRight_Ico01.Name = "btnBottomRight_Ico01"
        Me.btnBottomRight_Ico01.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomRight_Ico01.Text = "BR"
        resources.ApplyResources(Me.btnBottomRight_Ico01, "btnBottomRight_Ico01")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 12)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(34, 13)
        Me.Label13.Text = "File:"
        resources.ApplyResources(Me.Label13, "Label13")
        '
        'txtImgPath_Ico02
        '
        Me.txtImgPath_Ico02.Location = New System.Drawing.Point(44, 9)
        Me.txtImgPath_Ico02.Name = "txtImgPath_Ico02"
        Me.txtImgPath_Ico02.Size = New System.Drawing.Size(420, 20)
        '
        'btnLoadImg_Ico02
        '
        Me.btnLoadImg_Ico02.Location = New System.Drawing.Point(472, 8)
        Me.btnLoadImg_Ico02.Name = "btnLoadImg_Ico02"
        Me.btnLoadImg_Ico02.Size = New System.Drawing.Size(85, 24)
        Me.btnLoadImg_Ico02.Text = "Load..."
        resources.ApplyResources(Me.btnLoadImg_Ico02, "btnLoadImg_Ico02")
        '
        'btnClearImg_Ico02
        '
        Me.btnClearImg_Ico02.Location = New System.Drawing.Point(563, 8)
        Me.btnClearImg_Ico02.Name = "btnClearImg_Ico02"
        Me.btnClearImg_Ico02.Size = New System.Drawing.Size(85, 24)
        Me.btnClearImg_Ico02.Text = "Clear"
        resources.ApplyResources(Me.btnClearImg_Ico02, "btnClearImg_Ico02")
        '
        'cbCrop_Ico02
        '
        Me.cbCrop_Ico02.AutoSize = True
        Me.cbCrop_Ico02.Location = New System.Drawing.Point(8, 40)
        Me.cbCrop_Ico02.Name = "cbCrop_Ico02"
        Me.cbCrop_Ico02.Size = New System.Drawing.Size(180, 17)
        Me.cbCrop_Ico02.Text = "Crop to the icon slot"
        resources.ApplyResources(Me.cbCrop_Ico02, "cbCrop_Ico02")
        '
        'cbTrans_Ico02
        '
        Me.cbTrans_Ico02.AutoSize = True
        Me.cbTrans_Ico02.Location = New System.Drawing.Point(200, 40)
        Me.cbTrans_Ico02.Name = "cbTrans_Ico02"
        Me.cbTrans_Ico02.Size = New System.Drawing.Size(180, 17)
        Me.cbTrans_Ico02.Text = "Transparent background"
        resources.ApplyResources(Me.cbTrans_Ico02, "cbTrans_Ico02")
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(8, 72)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(112, 13)
        Me.Label44.Text = "Background colour:"
        resources.ApplyResources(Me.Label44, "Label44")
        '
        'lblBG_Ico02
        '
        Me.lblBG_Ico02.BackColor = System.Drawing.Color.White
        Me.lblBG_Ico02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBG_Ico02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBG_Ico02.Location = New System.Drawing.Point(130, 68)
        Me.lblBG_Ico02.Name = "lblBG_Ico02"
        Me.lblBG_Ico02.Size = New System.Drawing.Size(40, 20)
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(8, 104)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(64, 13)
        Me.Label45.Text = "Size mode:"
        resources.ApplyResources(Me.Label45, "Label45")
        '
        'cbSizeMIco02
        '
        Me.cbSizeMIco02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSizeMIco02.Items.AddRange(New Object() {"No change", "Fit screen", "Fit height", "Fit width", "Stretch", "Scale", "Zoom"})
        Me.cbSizeMIco02.Location = New System.Drawing.Point(130, 100)
        Me.cbSizeMIco02.Name = "cbSizeMIco02"
        Me.cbSizeMIco02.Size = New System.Drawing.Size(140, 21)
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(8, 136)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(64, 13)
        Me.Label46.Text = "Scale (%):"
        resources.ApplyResources(Me.Label46, "Label46")
        '
        'sbScale_Ico02
        '
        Me.sbScale_Ico02.LargeChange = 1
        Me.sbScale_Ico02.Location = New System.Drawing.Point(130, 134)
        Me.sbScale_Ico02.Maximum = 1000
        Me.sbScale_Ico02.Name = "sbScale_Ico02"
        Me.sbScale_Ico02.Size = New System.Drawing.Size(200, 17)
        '
        'lblScale_Ico02
        '
        Me.lblScale_Ico02.AutoSize = True
        Me.lblScale_Ico02.Location = New System.Drawing.Point(336, 136)
        Me.lblScale_Ico02.Name = "lblScale_Ico02"
        Me.lblScale_Ico02.Size = New System.Drawing.Size(40, 13)
        Me.lblScale_Ico02.Text = "100%"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(8, 168)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(82, 13)
        Me.Label49.Text = "Shift (X, Y):"
        resources.ApplyResources(Me.Label49, "Label49")
        '
        'sbXShift_Ico02
        '
        Me.sbXShift_Ico02.Location = New System.Drawing.Point(130, 166)
        Me.sbXShift_Ico02.Name = "sbXShift_Ico02"
        Me.sbXShift_Ico02.Size = New System.Drawing.Size(200, 17)
        '
        'sbYShift_Ico02
        '
        Me.sbYShift_Ico02.Location = New System.Drawing.Point(336, 160)
        Me.sbYShift_Ico02.Name = "sbYShift_Ico02"
        Me.sbYShift_Ico02.Size = New System.Drawing.Size(17, 80)
        '
        'lblShift_Ico02
        '
        Me.lblShift_Ico02.Location = New System.Drawing.Point(360, 168)
        Me.lblShift_Ico02.Name = "lblShift_Ico02"
        Me.lblShift_Ico02.Size = New System.Drawing.Size(80, 30)
        Me.lblShift_Ico02.Text = "X:0  Y:0"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(460, 72)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(64, 13)
        Me.Label50.Text = "Alignment:"
        resources.ApplyResources(Me.Label50, "Label50")
        '
        'btnTopLeft_Ico02
        '
        Me.btnTopLeft_Ico02.Location = New System.Drawing.Point(460, 92)
        Me.btnTopLeft_Ico02.Name = "btnTopLeft_Ico02"
        Me.btnTopLeft_Ico02.Size = New System.Drawing.Size(32, 26)
        Me.btnTopLeft_Ico02.Text = "TL"
        resources.ApplyResources(Me.btnTopLeft_Ico02, "btnTopLeft_Ico02")
        '
        'btnTopCenter_Ico02
        '
        Me.btnTopCenter_Ico02.Location = New System.Drawing.Point(496, 92)
        Me.btnTopCenter_Ico02.Name = "btnTopCenter_Ico02"
        Me.btnTopCenter_Ico02.Size = New System.Drawing.Size(32, 26)
        Me.btnTopCenter_Ico02.Text = "T"
        resources.ApplyResources(Me.btnTopCenter_Ico02, "btnTopCenter_Ico02")
        '
        'btnTopRight_Ico02
        '
        Me.btnTopRight_Ico02.Location = New System.Drawing.Point(532, 92)
        Me.btnTopRight_Ico02.Name = "btnTopRight_Ico02"
        Me.btnTopRight_Ico02.Size = New System.Drawing.Size(32, 26)
        Me.btnTopRight_Ico02.Text = "TR"
        resources.ApplyResources(Me.btnTopRight_Ico02, "btnTopRight_Ico02")
        '
        'btnMiddleLeft_Ico02
        '
        Me.btnMiddleLeft_Ico02.Location = New System.Drawing.Point(460, 122)
        Me.btnMiddleLeft_Ico02.Name = "btnMiddleLeft_Ico02"
        Me.btnMiddleLeft_Ico02.Size = New System.Drawing.Size(32, 26)
        Me.btnMiddleLeft_Ico02.Text = "L"
        resources.ApplyResources(Me.btnMiddleLeft_Ico02, "btnMiddleLeft_Ico02")
        '
        'btnMiddleCenter_Ico02
        '
        Me.btnMiddleCenter_Ico02.Location = New System.Drawing.Point(496, 122)
        Me.btnMiddleCenter_Ico02.Name = "btnMiddleCenter_Ico02"
        Me.btnMiddleCenter_Ico02.Size = New System.Drawing.Size(32, 26)
        Me.btnMiddleCenter_Ico02.Text = "C"
        resources.ApplyResources(Me.btnMiddleCenter_Ico02, "btnMiddleCenter_Ico02")
        '
        'btnMiddleRight_Ico02
        '
        Me.btnMiddleRight_Ico02.Location = New System.Drawing.Point(532, 122)
        Me.btnMiddleRight_Ico02.Name = "btnMiddleRight_Ico02"
        Me.btnMiddleRight_Ico02.Size = New System.Drawing.Size(32, 26)
        Me.btnMiddleRight_Ico02.Text = "R"
        resources.ApplyResources(Me.btnMiddleRight_Ico02, "btnMiddleRight_Ico02")
        '
        'btnBottomLeft_Ico02
        '
        Me.btnBottomLeft_Ico02.Location = New System.Drawing.Point(460, 152)
        Me.btnBottomLeft_Ico02.Name = "btnBottomLeft_Ico02"
        Me.btnBottomLeft_Ico02.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomLeft_Ico02.Text = "BL"
        resources.ApplyResources(Me.btnBottomLeft_Ico02, "btnBottomLeft_Ico02")
        '
        'btnBottomCenter_Ico02
        '
        Me.btnBottomCenter_Ico02.Location = New System.Drawing.Point(496, 152)
        Me.btnBottomCenter_Ico02.Name = "btnBottomCenter_Ico02"
        Me.btnBottomCenter_Ico02.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomCenter_Ico02.Text = "B"
        resources.ApplyResources(Me.btnBottomCenter_Ico02, "btnBottomCenter_Ico02")
        '
        'btnBottomRight_Ico02
        '
        Me.btnBottomRight_Ico02.Location = New System.Drawing.Point(532, 152)
        Me.btnBottomRight_Ico02.Name = "btnBottomRight_Ico02"
        Me.btnBottomRight_Ico02.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomRight_Ico02.Text = "BR"
        resources.ApplyResources(Me.btnBottomRight_Ico02, "btnBottomRight_Ico02")
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(34, 13)
        Me.Label16.Text = "File:"
        resources.ApplyResources(Me.Label16, "Label16")
        '
        'txtImgPath_Ico03
        '
        Me.txtImgPath_Ico03.Location = New System.Drawing.Point(44, 9)
        Me.txtImgPath_Ico03.Name = "txtImgPath_Ico03"
        Me.txtImgPath_Ico03.Size = New System.Drawing.Size(420, 20)
        '
        'btnLoadImg_Ico03
        '
        Me.btnLoadImg_Ico03.Location = New System.Drawing.Point(472, 8)
        Me.btnLoadImg_Ico03.Name = "btnLoadImg_Ico03"
        Me.btnLoadImg_Ico03.Size = New System.Drawing.Size(85, 24)
        Me.btnLoadImg_Ico03.Text = "Load..."
        resources.ApplyResources(Me.btnLoadImg_Ico03, "btnLoadImg_Ico03")
        '
        'btnClearImg_Ico03
        '
        Me.btnClearImg_Ico03.Location = New System.Drawing.Point(563, 8)
        Me.btnClearImg_Ico03.Name = "btnClearImg_Ico03"
        Me.btnClearImg_Ico03.Size = New System.Drawing.Size(85, 24)
        Me.btnClearImg_Ico03.Text = "Clear"
        resources.ApplyResources(Me.btnClearImg_Ico03, "btnClearImg_Ico03")
        '
        'cbCrop_Ico03
        '
        Me.cbCrop_Ico03.AutoSize = True
        Me.cbCrop_Ico03.Location = New System.Drawing.Point(8, 40)
        Me.cbCrop_Ico03.Name = "cbCrop_Ico03"
        Me.cbCrop_Ico03.Size = New System.Drawing.Size(180, 17)
        Me.cbCrop_Ico03.Text = "Crop to the icon slot"
        resources.ApplyResources(Me.cbCrop_Ico03, "cbCrop_Ico03")
        '
        'cbTrans_Ico03
        '
        Me.cbTrans_Ico03.AutoSize = True
        Me.cbTrans_Ico03.Location = New System.Drawing.Point(200, 40)
        Me.cbTrans_Ico03.Name = "cbTrans_Ico03"
        Me.cbTrans_Ico03.Size = New System.Drawing.Size(180, 17)
        Me.cbTrans_Ico03.Text = "Transparent background"
        resources.ApplyResources(Me.cbTrans_Ico03, "cbTrans_Ico03")
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(8, 72)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(112, 13)
        Me.Label53.Text = "Background colour:"
        resources.ApplyResources(Me.Label53, "Label53")
        '
        'lblBG_Ico03
        '
        Me.lblBG_Ico03.BackColor = System.Drawing.Color.White
        Me.lblBG_Ico03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBG_Ico03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBG_Ico03.Location = New System.Drawing.Point(130, 68)
        Me.lblBG_Ico03.Name = "lblBG_Ico03"
        Me.lblBG_Ico03.Size = New System.Drawing.Size(40, 20)
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(8, 104)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(64, 13)
        Me.Label54.Text = "Size mode:"
        resources.ApplyResources(Me.Label54, "Label54")
        '
        'cbSizeMIco03
        '
        Me.cbSizeMIco03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSizeMIco03.Items.AddRange(New Object() {"No change", "Fit screen", "Fit height", "Fit width", "Stretch", "Scale", "Zoom"})
        Me.cbSizeMIco03.Location = New System.Drawing.Point(130, 100)
        Me.cbSizeMIco03.Name = "cbSizeMIco03"
        Me.cbSizeMIco03.Size = New System.Drawing.Size(140, 21)
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(8, 136)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(64, 13)
        Me.Label55.Text = "Scale (%):"
        resources.ApplyResources(Me.Label55, "Label55")
        '
        'sbScale_Ico03
        '
        Me.sbScale_Ico03.LargeChange = 1
        Me.sbScale_Ico03.Location = New System.Drawing.Point(130, 134)
        Me.sbScale_Ico03.Maximum = 1000
        Me.sbScale_Ico03.Name = "sbScale_Ico03"
        Me.sbScale_Ico03.Size = New System.Drawing.Size(200, 17)
        '
        'lblScale_Ico03
        '
        Me.lblScale_Ico03.AutoSize = True
        Me.lblScale_Ico03.Location = New System.Drawing.Point(336, 136)
        Me.lblScale_Ico03.Name = "lblScale_Ico03"
        Me.lblScale_Ico03.Size = New System.Drawing.Size(40, 13)
        Me.lblScale_Ico03.Text = "100%"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(8, 168)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(82, 13)
        Me.Label56.Text = "Shift (X, Y):"
        resources.ApplyResources(Me.Label56, "Label56")
        '
        'sbXShift_Ico03
        '
        Me.sbXShift_Ico03.Location = New System.Drawing.Point(130, 166)
        Me.sbXShift_Ico03.Name = "sbXShift_Ico03"
        Me.sbXShift_Ico03.Size = New System.Drawing.Size(200, 17)
        '
        'sbYShift_Ico03
        '
        Me.sbYShift_Ico03.Location = New System.Drawing.Point(336, 160)
        Me.sbYShift_Ico03.Name = "sbYShift_Ico03"
        Me.sbYShift_Ico03.Size = New System.Drawing.Size(17, 80)
        '
        'lblShift_Ico03
        '
        Me.lblShift_Ico03.Location = New System.Drawing.Point(360, 168)
        Me.lblShift_Ico03.Name = "lblShift_Ico03"
        Me.lblShift_Ico03.Size = New System.Drawing.Size(80, 30)
        Me.lblShift_Ico03.Text = "X:0  Y:0"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(460, 72)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(64, 13)
        Me.Label57.Text = "Alignment:"
        resources.ApplyResources(Me.Label57, "Label57")
        '
        'btnTopLeft_Ico03
        '
        Me.btnTopLeft_Ico03.Location = New System.Drawing.Point(460, 92)
        Me.btnTopLeft_Ico03.Name = "btnTopLeft_Ico03"
        Me.btnTopLeft_Ico03.Size = New System.Drawing.Size(32, 26)
        Me.btnTopLeft_Ico03.Text = "TL"
        resources.ApplyResources(Me.btnTopLeft_Ico03, "btnTopLeft_Ico03")
        '
        'btnTopCenter_Ico03
        '
        Me.btnTopCenter_Ico03.Location = New System.Drawing.Point(496, 92)
        Me.btnTopCenter_Ico03.Name = "btnTopCenter_Ico03"
        Me.btnTopCenter_Ico03.Size = New System.Drawing.Size(32, 26)
        Me.btnTopCenter_Ico03.Text = "T"
        resources.ApplyResources(Me.btnTopCenter_Ico03, "btnTopCenter_Ico03")
        '
        'btnTopRight_Ico03
        '
        Me.btnTopRight_Ico03.Location = New System.Drawing.Point(532, 92)
        Me.btnTopRight_Ico03.Name = "btnTopRight_Ico03"
        Me.btnTopRight_Ico03.Size = New System.Drawing.Size(32, 26)
        Me.btnTopRight_Ico03.Text = "TR"
        resources.ApplyResources(Me.btnTopRight_Ico03, "btnTopRight_Ico03")
        '
        'btnMiddleLeft_Ico03
        '
        Me.btnMiddleLeft_Ico03.Location = New System.Drawing.Point(460, 122)
        Me.btnMiddleLeft_Ico03.Name = "btnMiddleLeft_Ico03"
        Me.btnMiddleLeft_Ico03.Size = New System.Drawing.Size(32, 26)
        Me.btnMiddleLeft_Ico03.Text = "L"
        resources.ApplyResources(Me.btnMiddleLeft_Ico03, "btnMiddleLeft_Ico03")
        '
        'btnMiddleCenter_Ico03
        '
        Me.btnMiddleCenter_Ico03.Location = New System.Drawing.Point(496, 122)
        Me.btnMiddleCenter_Ico03.Name = "btnMiddleCenter_Ico03"
        Me.btnMiddleCenter_Ico03.Size = New System.Drawing.Size(32, 26)
        Me.btnMiddleCenter_Ico03.Text = "C"
        resources.ApplyResources(Me.btnMiddleCenter_Ico03, "btnMiddleCenter_Ico03")
        '
        'btnMiddleRight_Ico03
        '
        Me.btnMiddleRight_Ico03.Location = New System.Drawing.Point(532, 122)
        Me.btnMiddleRight_Ico03.Name = "btnMiddleRight_Ico03"
        Me.btnMiddleRight_Ico03.Size = New System.Drawing.Size(32, 26)
        Me.btnMiddleRight_Ico03.Text = "R"
        resources.ApplyResources(Me.btnMiddleRight_Ico03, "btnMiddleRight_Ico03")
        '
        'btnBottomLeft_Ico03
        '
        Me.btnBottomLeft_Ico03.Location = New System.Drawing.Point(460, 152)
        Me.btnBottomLeft_Ico03.Name = "btnBottomLeft_Ico03"
        Me.btnBottomLeft_Ico03.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomLeft_Ico03.Text = "BL"
        resources.ApplyResources(Me.btnBottomLeft_Ico03, "btnBottomLeft_Ico03")
        '
        'btnBottomCenter_Ico03
        '
        Me.btnBottomCenter_Ico03.Location = New System.Drawing.Point(496, 152)
        Me.btnBottomCenter_Ico03.Name = "btnBottomCenter_Ico03"
        Me.btnBottomCenter_Ico03.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomCenter_Ico03.Text = "B"
        resources.ApplyResources(Me.btnBottomCenter_Ico03, "btnBottomCenter_Ico03")
        '
        'btnBottomRight_Ico03
        '
        Me.btnBottomRight_Ico03.Location = New System.Drawing.Point(532, 152)
        Me.btnBottomRight_Ico03.Name = "btnBottomRight_Ico03"
        Me.btnBottomRight_Ico03.Size = New System.Drawing.Size(32, 26)
        Me.btnBottomRight_Ico03.Text = "BR"
        resources.ApplyResources(Me.btnBottomRight_Ico03, "btnBottomRight_Ico03")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 13)
        Me.Label7.Text = "Title text:"
        resources.ApplyResources(Me.Label7, "Label7")
        '
        'lbl00
        '
        Me.lbl00.BackColor = System.Drawing.Color.Black
        Me.lbl00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl00.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl00.Location = New System.Drawing.Point(150, 10)
        Me.lbl00.Name = "lbl00"
        Me.lbl00.Size = New System.Drawing.Size(40, 20)
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(8, 14)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(76, 13)
        Me.Label27.Text = "Icon frames:"
        resources.ApplyResources(Me.Label27, "Label27")
        '
        'lbl01
        '
        Me.lbl01.BackColor = System.Drawing.Color.Black
        Me.lbl01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl01.Location = New System.Drawing.Point(150, 10)
        Me.lbl01.Name = "lbl01"
        Me.lbl01.Size = New System.Drawing.Size(40, 20)
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(8, 44)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(82, 13)
        Me.Label28.Text = "Version text:"
        resources.ApplyResources(Me.Label28, "Label28")
        '
        'lbl02
        '
        Me.lbl02.BackColor = System.Drawing.Color.Black
        Me.lbl02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl02.Location = New System.Drawing.Point(150, 40)
        Me.lbl02.Name = "lbl02"
        Me.lbl02.Size = New System.Drawing.Size(40, 20)
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(8, 74)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(82, 13)
        Me.Label29.Text = "Icon caption:"
        resources.ApplyResources(Me.Label29, "Label29")
        '
        'lbl03
        '
        Me.lbl03.BackColor = System.Drawing.Color.Black
        Me.lbl03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl03.Location = New System.Drawing.Point(150, 70)
        Me.lbl03.Name = "lbl03"
        Me.lbl03.Size = New System.Drawing.Size(40, 20)
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(8, 104)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(70, 13)
        Me.Label30.Text = "Clock text:"
        resources.ApplyResources(Me.Label30, "Label30")
        '
        'lbl04
        '
        Me.lbl04.BackColor = System.Drawing.Color.Black
        Me.lbl04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl04.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl04.Location = New System.Drawing.Point(150, 100)
        Me.lbl04.Name = "lbl04"
        Me.lbl04.Size = New System.Drawing.Size(40, 20)
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(8, 14)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(118, 13)
        Me.Label35.Text = "Selected item text:"
        resources.ApplyResources(Me.Label35, "Label35")
        '
        'lbl05
        '
        Me.lbl05.BackColor = System.Drawing.Color.Black
        Me.lbl05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl05.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl05.Location = New System.Drawing.Point(150, 10)
        Me.lbl05.Name = "lbl05"
        Me.lbl05.Size = New System.Drawing.Size(40, 20)
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(8, 44)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(94, 13)
        Me.Label36.Text = "File name text:"
        resources.ApplyResources(Me.Label36, "Label36")
        '
        'lbl06
        '
        Me.lbl06.BackColor = System.Drawing.Color.Black
        Me.lbl06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl06.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl06.Location = New System.Drawing.Point(150, 40)
        Me.lbl06.Name = "lbl06"
        Me.lbl06.Size = New System.Drawing.Size(40, 20)
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(8, 74)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(106, 13)
        Me.Label37.Text = "Folder name text:"
        resources.ApplyResources(Me.Label37, "Label37")
        '
        'lbl07
        '
        Me.lbl07.BackColor = System.Drawing.Color.Black
        Me.lbl07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl07.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl07.Location = New System.Drawing.Point(150, 70)
        Me.lbl07.Name = "lbl07"
        Me.lbl07.Size = New System.Drawing.Size(40, 20)
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(8, 104)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(100, 13)
        Me.Label38.Text = "Other item text:"
        resources.ApplyResources(Me.Label38, "Label38")
        '
        'lbl08
        '
        Me.lbl08.BackColor = System.Drawing.Color.Black
        Me.lbl08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl08.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl08.Location = New System.Drawing.Point(150, 100)
        Me.lbl08.Name = "lbl08"
        Me.lbl08.Size = New System.Drawing.Size(40, 20)
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(8, 134)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(88, 13)
        Me.Label39.Text = "Highlight bar:"
        resources.ApplyResources(Me.Label39, "Label39")
        '
        'lbl09
        '
        Me.lbl09.BackColor = System.Drawing.Color.Black
        Me.lbl09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl09.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl09.Location = New System.Drawing.Point(150, 130)
        Me.lbl09.Name = "lbl09"
        Me.lbl09.Size = New System.Drawing.Size(40, 20)
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(8, 164)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(70, 13)
        Me.Label40.Text = "Scroll bar:"
        resources.ApplyResources(Me.Label40, "Label40")
        '
        'lbl10
        '
        Me.lbl10.BackColor = System.Drawing.Color.Black
        Me.lbl10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl10.Location = New System.Drawing.Point(150, 160)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.Size = New System.Drawing.Size(40, 20)
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(8, 14)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(64, 13)
        Me.Label47.Text = "Date text:"
        resources.ApplyResources(Me.Label47, "Label47")
        '
        'lbl11
        '
        Me.lbl11.BackColor = System.Drawing.Color.Black
        Me.lbl11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl11.Location = New System.Drawing.Point(150, 10)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Size = New System.Drawing.Size(40, 20)
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(8, 44)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(82, 13)
        Me.Label48.Text = "Credits text:"
        resources.ApplyResources(Me.Label48, "Label48")
        '
        'lbl12
        '
        Me.lbl12.BackColor = System.Drawing.Color.Black
        Me.lbl12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl12.Location = New System.Drawing.Point(150, 40)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(40, 20)
        '
        'gpBoxExpR4TCTheme
        '
        Me.gpBoxExpR4TCTheme.Controls.Add(Me.Label17)
        Me.gpBoxExpR4TCTheme.Controls.Add(Me.txtExportPath)
        Me.gpBoxExpR4TCTheme.Controls.Add(Me.Button3)
        Me.gpBoxExpR4TCTheme.Controls.Add(Me.Label19)
        Me.gpBoxExpR4TCTheme.Controls.Add(Me.cbExptBMP)
        Me.gpBoxExpR4TCTheme.Controls.Add(Me.cbExptINI)
        Me.gpBoxExpR4TCTheme.Controls.Add(Me.cbExptPreview)
        Me.gpBoxExpR4TCTheme.Controls.Add(Me.cbExptGBA)
        Me.gpBoxExpR4TCTheme.Controls.Add(Me.Label23)
        Me.gpBoxExpR4TCTheme.Controls.Add(Me.cbExportBit)
        Me.gpBoxExpR4TCTheme.Controls.Add(Me.GroupBox5)
        Me.gpBoxExpR4TCTheme.Controls.Add(Me.btnExport)
        Me.gpBoxExpR4TCTheme.Controls.Add(Me.btnExDS)
        Me.gpBoxExpR4TCTheme.Location = New System.Drawing.Point(6, 6)
        Me.gpBoxExpR4TCTheme.Name = "gpBoxExpR4TCTheme"
        Me.gpBoxExpR4TCTheme.Size = New System.Drawing.Size(676, 250)
        Me.gpBoxExpR4TCTheme.Text = "Export theme"
        resources.ApplyResources(Me.gpBoxExpR4TCTheme, "gpBoxExpR4TCTheme")
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 27)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(88, 13)
        Me.Label17.Text = "Export folder:"
        resources.ApplyResources(Me.Label17, "Label17")
        '
        'txtExportPath
        '
        Me.txtExportPath.Location = New System.Drawing.Point(110, 24)
        Me.txtExportPath.Name = "txtExportPath"
        Me.txtExportPath.Size = New System.Drawing.Size(430, 20)
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(550, 22)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(110, 24)
        Me.Button3.Text = "Browse..."
        resources.ApplyResources(Me.Button3, "Button3")
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(10, 60)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 13)
        Me.Label19.Text = "Files:"
        resources.ApplyResources(Me.Label19, "Label19")
        '
        'cbExptBMP
        '
        Me.cbExptBMP.AutoSize = True
        Me.cbExptBMP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbExptBMP.Checked = True
        Me.cbExptBMP.Location = New System.Drawing.Point(110, 58)
        Me.cbExptBMP.Name = "cbExptBMP"
        Me.cbExptBMP.Size = New System.Drawing.Size(120, 17)
        Me.cbExptBMP.Text = "Screen bitmaps"
        resources.ApplyResources(Me.cbExptBMP, "cbExptBMP")
        '
        'cbExptINI
        '
        Me.cbExptINI.AutoSize = True
        Me.cbExptINI.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbExptINI.Checked = True
        Me.cbExptINI.Location = New System.Drawing.Point(240, 58)
        Me.cbExptINI.Name = "cbExptINI"
        Me.cbExptINI.Size = New System.Drawing.Size(100, 17)
        Me.cbExptINI.Text = "theme.ini"
        '
        'cbExptPreview
        '
        Me.cbExptPreview.AutoSize = True
        Me.cbExptPreview.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbExptPreview.Checked = True
        Me.cbExptPreview.Location = New System.Drawing.Point(350, 58)
        Me.cbExptPreview.Name = "cbExptPreview"
        Me.cbExptPreview.Size = New System.Drawing.Size(100, 17)
        Me.cbExptPreview.Text = "Preview.png"
        '
        'cbExptGBA
        '
        Me.cbExptGBA.AutoSize = True
        Me.cbExptGBA.Location = New System.Drawing.Point(460, 58)
        Me.cbExptGBA.Name = "cbExptGBA"
        Me.cbExptGBA.Size = New System.Drawing.Size(120, 17)
        Me.cbExptGBA.Text = "gbaframe.bmp"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(10, 94)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(82, 13)
        Me.Label23.Text = "Bitmap depth:"
        resources.ApplyResources(Me.Label23, "Label23")
        '
        'cbExportBit
        '
        Me.cbExportBit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbExportBit.Items.AddRange(New Object() {"24 bit", "16 bit RGB555", "16 bit RGB565"})
        Me.cbExportBit.Location = New System.Drawing.Point(110, 90)
        Me.cbExportBit.Name = "cbExportBit"
        Me.cbExportBit.SelectedIndex = 0
        Me.cbExportBit.Size = New System.Drawing.Size(160, 21)
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rbPrevStyle1)
        Me.GroupBox5.Controls.Add(Me.rbPrevStyle2)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 122)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(650, 50)
        Me.GroupBox5.Text = "Preview.png style"
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        '
        'rbPrevStyle1
        '
        Me.rbPrevStyle1.AutoSize = True
        Me.rbPrevStyle1.Checked = True
        Me.rbPrevStyle1.Location = New System.Drawing.Point(10, 20)
        Me.rbPrevStyle1.Name = "rbPrevStyle1"
        Me.rbPrevStyle1.Size = New System.Drawing.Size(200, 17)
        Me.rbPrevStyle1.TabStop = True
        Me.rbPrevStyle1.Text = "Style 1: the four screens"
        resources.ApplyResources(Me.rbPrevStyle1, "rbPrevStyle1")
        '
        'rbPrevStyle2
        '
        Me.rbPrevStyle2.AutoSize = True
        Me.rbPrevStyle2.Location = New System.Drawing.Point(260, 20)
        Me.rbPrevStyle2.Name = "rbPrevStyle2"
        Me.rbPrevStyle2.Size = New System.Drawing.Size(250, 17)
        Me.rbPrevStyle2.Text = "Style 2: the screens in the handheld frame"
        resources.ApplyResources(Me.rbPrevStyle2, "rbPrevStyle2")
        '
        'btnExport
        '
        Me.btnExport.Location = New System.Drawing.Point(10, 190)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(150, 30)
        Me.btnExport.Text = "Export"
        resources.ApplyResources(Me.btnExport, "btnExport")
        '
        'btnExDS
        '
        Me.btnExDS.Location = New System.Drawing.Point(170, 190)
        Me.btnExDS.Name = "btnExDS"
        Me.btnExDS.Size = New System.Drawing.Size(220, 30)
        Me.btnExDS.Text = "Export the screens as previewed"
        resources.ApplyResources(Me.btnExDS, "btnExDS")
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.Controls.Add(Me.txtTitle)
        Me.GroupBox6.Controls.Add(Me.Label43)
        Me.GroupBox6.Controls.Add(Me.txtAuthor)
        Me.GroupBox6.Controls.Add(Me.btnNewTheme)
        Me.GroupBox6.Controls.Add(Me.btnSaveProj)
        Me.GroupBox6.Controls.Add(Me.btnLoadProj)
        Me.GroupBox6.Controls.Add(Me.btnImport)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 262)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(676, 110)
        Me.GroupBox6.Text = "Theme and project"
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(10, 25)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(40, 13)
        Me.Label42.Text = "Title:"
        resources.ApplyResources(Me.Label42, "Label42")
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(60, 22)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(250, 20)
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(330, 25)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(46, 13)
        Me.Label43.Text = "Author:"
        resources.ApplyResources(Me.Label43, "Label43")
        '
        'txtAuthor
        '
        Me.txtAuthor.Location = New System.Drawing.Point(380, 22)
        Me.txtAuthor.Name = "txtAuthor"
        Me.txtAuthor.Size = New System.Drawing.Size(250, 20)
        '
        'btnNewTheme
        '
        Me.btnNewTheme.Location = New System.Drawing.Point(10, 62)
        Me.btnNewTheme.Name = "btnNewTheme"
        Me.btnNewTheme.Size = New System.Drawing.Size(140, 30)
        Me.btnNewTheme.Text = "New theme"
        resources.ApplyResources(Me.btnNewTheme, "btnNewTheme")
        '
        'btnSaveProj
        '
        Me.btnSaveProj.Location = New System.Drawing.Point(160, 62)
        Me.btnSaveProj.Name = "btnSaveProj"
        Me.btnSaveProj.Size = New System.Drawing.Size(140, 30)
        Me.btnSaveProj.Text = "Save project..."
        resources.ApplyResources(Me.btnSaveProj, "btnSaveProj")
        '
        'btnLoadProj
        '
        Me.btnLoadProj.Location = New System.Drawing.Point(310, 62)
        Me.btnLoadProj.Name = "btnLoadProj"
        Me.btnLoadProj.Size = New System.Drawing.Size(140, 30)
        Me.btnLoadProj.Text = "Load project..."
        resources.ApplyResources(Me.btnLoadProj, "btnLoadProj")
        '
        'btnImport
        '
        Me.btnImport.Location = New System.Drawing.Point(460, 62)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(180, 30)
        Me.btnImport.Text = "Import a theme folder..."
        resources.ApplyResources(Me.btnImport, "btnImport")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.txtLinkValue)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 378)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(676, 56)
        Me.GroupBox1.Text = "Linked screens"
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(10, 25)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(106, 13)
        Me.Label22.Text = "Link offset (px):"
        resources.ApplyResources(Me.Label22, "Label22")
        '
        'txtLinkValue
        '
        Me.txtLinkValue.Location = New System.Drawing.Point(110, 22)
        Me.txtLinkValue.Name = "txtLinkValue"
        Me.txtLinkValue.Size = New System.Drawing.Size(60, 20)
        '
        'frmMainGallanex
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1000, 690)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.link_pay)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMainGallanex"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "R4 Theme Creator"
        resources.ApplyResources(Me, "$this")
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.gpBoxExpR4TCTheme.ResumeLayout(False)
        Me.gpBoxExpR4TCTheme.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.tBarGBA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpImg_GBA.ResumeLayout(False)
        Me.gpImg_GBA.PerformLayout()
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        Me.TabPage18.ResumeLayout(False)
        Me.TabPage18.PerformLayout()
        Me.TabControl6.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.pbGBAV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.tBarInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpImg_Info.ResumeLayout(False)
        Me.gpImg_Info.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabControl5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pbInfoV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.tBarFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpImg_File.ResumeLayout(False)
        Me.gpImg_File.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabControl4.ResumeLayout(False)
        Me.pnEdit_File.ResumeLayout(False)
        Me.pnEdit_File.PerformLayout()
        CType(Me.pbFileV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.tBarIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpImg_Icon.ResumeLayout(False)
        Me.gpImg_Icon.PerformLayout()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl3.ResumeLayout(False)
        Me.pnEdit_Icon.ResumeLayout(False)
        Me.pnEdit_Icon.PerformLayout()
        CType(Me.pbIconV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.tBarLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpImg_Logo.ResumeLayout(False)
        Me.gpImg_Logo.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.pnEdit_Logo.ResumeLayout(False)
        Me.pnEdit_Logo.PerformLayout()
        CType(Me.pbLogoV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbExport.ResumeLayout(False)
        Me.tbExport.PerformLayout()
        Me.tbGBA.ResumeLayout(False)
        Me.tbGBA.PerformLayout()
        Me.tbInfoScreen.ResumeLayout(False)
        Me.tbInfoScreen.PerformLayout()
        Me.tbFileScreen.ResumeLayout(False)
        Me.tbFileScreen.PerformLayout()
        Me.tbIconScreen.ResumeLayout(False)
        Me.tbIconScreen.PerformLayout()
        Me.tbLogoScreen.ResumeLayout(False)
        Me.tbLogoScreen.PerformLayout()
        CType(Me.pbGBA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbl00 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl04 As System.Windows.Forms.Label
    Friend WithEvents lbl03 As System.Windows.Forms.Label
    Friend WithEvents lbl02 As System.Windows.Forms.Label
    Friend WithEvents lbl01 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lbl10 As System.Windows.Forms.Label
    Friend WithEvents lbl09 As System.Windows.Forms.Label
    Friend WithEvents lbl08 As System.Windows.Forms.Label
    Friend WithEvents lbl07 As System.Windows.Forms.Label
    Friend WithEvents lbl06 As System.Windows.Forms.Label
    Friend WithEvents lbl05 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents lbl12 As System.Windows.Forms.Label
    Friend WithEvents lbl11 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents cbSizeMIco01 As System.Windows.Forms.ComboBox
    Friend WithEvents lblBG_Ico01 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents sbYShift_Ico01 As System.Windows.Forms.VScrollBar
    Friend WithEvents sbScale_Ico01 As System.Windows.Forms.HScrollBar
    Friend WithEvents sbXShift_Ico01 As System.Windows.Forms.HScrollBar
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents lblShift_Ico01 As System.Windows.Forms.Label
    Friend WithEvents cbSizeMIco02 As System.Windows.Forms.ComboBox
    Friend WithEvents lblBG_Ico02 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents sbYShift_Ico02 As System.Windows.Forms.VScrollBar
    Friend WithEvents sbScale_Ico02 As System.Windows.Forms.HScrollBar
    Friend WithEvents sbXShift_Ico02 As System.Windows.Forms.HScrollBar
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents lblShift_Ico02 As System.Windows.Forms.Label
    Friend WithEvents cbSizeMIco03 As System.Windows.Forms.ComboBox
    Friend WithEvents lblBG_Ico03 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents sbYShift_Ico03 As System.Windows.Forms.VScrollBar
    Friend WithEvents sbScale_Ico03 As System.Windows.Forms.HScrollBar
    Friend WithEvents sbXShift_Ico03 As System.Windows.Forms.HScrollBar
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents lblShift_Ico03 As System.Windows.Forms.Label
End Class
