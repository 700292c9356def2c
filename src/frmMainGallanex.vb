' Declares the controls, constants and form-level state of the main editing window. It has four
' parallel screens (logo, icon, file, info), and each carries the same set of controls: X-shift,
' Y-shift and scale scroll bars, a size combo box and a background label. One folder dialog, one
' color dialog and one open-file dialog serve all four screens. Constants hold the dialog filter
' strings and default extensions for image, ini and project files. A data object for each screen,
' plus temporary mouse-drag and modifier-key fields, live on the form instance so that its event
' handlers share them.
Imports System.IO.Path
Imports System.Drawing.Imaging

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMainGallanex
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tbLogoScreen As System.Windows.Forms.TabPage
    Friend WithEvents tbIconScreen As System.Windows.Forms.TabPage
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbFileScreen As System.Windows.Forms.TabPage
    Friend WithEvents tbInfoScreen As System.Windows.Forms.TabPage
    Friend WithEvents lblBG_Logo As System.Windows.Forms.Label
    ''' <summary>
    ''' Each screen repeats this control pattern with a suffix (_Logo, _Icon, _File, _Info):
    ''' horizontal bars for X shift and scale, and a vertical bar for Y shift. A change to one
    ''' screen's set usually needs the matching change on the other three.
    ''' </summary>
    Friend WithEvents sbXShift_Logo As System.Windows.Forms.HScrollBar
    Friend WithEvents sbScale_Logo As System.Windows.Forms.HScrollBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents sbYShift_Logo As System.Windows.Forms.VScrollBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' One size combo box per screen (cbSizeMLogo, cbSizeMIcon, cbSizeMFile, cbSizeMInfo), each
    ''' paired with that screen's scroll bars.
    ''' </summary>
    Friend WithEvents cbSizeMLogo As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A single instance of each dialog is shared across the screens, so its properties (filter,
    ''' default extension) must be set again before each use.
    ''' </summary>
    Friend WithEvents FolderDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblScale_Logo As System.Windows.Forms.Label
    Friend WithEvents lblShift_Logo As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lblScale_Icon As System.Windows.Forms.Label
    Friend WithEvents cbSizeMIcon As System.Windows.Forms.ComboBox
    Friend WithEvents lblBG_Icon As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents sbYShift_Icon As System.Windows.Forms.VScrollBar
    Friend WithEvents sbScale_Icon As System.Windows.Forms.HScrollBar
    Friend WithEvents sbXShift_Icon As System.Windows.Forms.HScrollBar
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblShift_Icon As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl4 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents lblScale_File As System.Windows.Forms.Label
    Friend WithEvents cbSizeMFile As System.Windows.Forms.ComboBox
    Friend WithEvents lblBG_File As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents sbYShift_File As System.Windows.Forms.VScrollBar
    Friend WithEvents sbScale_File As System.Windows.Forms.HScrollBar
    Friend WithEvents sbXShift_File As System.Windows.Forms.HScrollBar
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblShift_File As System.Windows.Forms.Label
    Friend WithEvents TabControl5 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents lblScale_Info As System.Windows.Forms.Label
    Friend WithEvents cbSizeMInfo As System.Windows.Forms.ComboBox
    Friend WithEvents lblBG_Info As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents sbYShift_Info As System.Windows.Forms.VScrollBar
    Friend WithEvents sbScale_Info As System.Windows.Forms.HScrollBar
    Friend WithEvents sbXShift_Info As System.Windows.Forms.HScrollBar
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblShift_Info As System.Windows.Forms.Label
    Friend WithEvents pnEdit_File As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtLinkValue As System.Windows.Forms.TextBox
    Friend WithEvents cbExportBit As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents link_pay As System.Windows.Forms.LinkLabel

#Region "Defacto Constant"
    ''' <summary>
    ''' The filter uses the FileDialog format, alternating description|pattern, with several
    ''' patterns joined by semicolons. The first pair lists every supported image type together.
    ''' FilterIndex is 1-based over these pairs, so reordering them changes which entry an index
    ''' selects.
    ''' </summary>
    Const sFileFilter As String = "Image files (*.ico,*.bmp,*.jpg,*.jpeg,*.png,*.gif)|*.ico;*.bmp;*.jpg;*.jpeg;*.png;*.gif|" & _
                                    "BMP files (*.bmp)|*.bmp|JPEG files (*.jpg,*.jpeg)|*.jpg;*.jpeg|" & _
                                    "PNG files (*.png)|*.png|GIF files (*.gif)|*.gif|Windows icon files (*.ico)|*.ico|All files|*.*"
    Const sFileDefExt As String = ""
    Const sIniFilter As String = "ini files|*.ini|All files|*.*"
    ''' <summary>
    ''' The default extension is given without a leading dot, the form that FileDialog.DefaultExt
    ''' takes.
    ''' </summary>
    Const sIniDefExt As String = "ini"
    Const sProjFilter As String = "R4TC Gallanex Project files|*.r4tca"
    Const sProjDefExt As String = "r4tca"
    ''' <summary>
    ''' Because this is declared Const, its value is fixed when the program is built and can't be
    ''' switched at run time.
    ''' </summary>
    Const bBeta As Boolean = False
#End Region
#Region "Data Sets"
    ' Global Data Sets
    Private dsLogo As clsLogo
    ''' <summary>
    ''' One data object per screen, matching the tab pages above. dsGBA has no matching screen among
    ''' the declared controls.
    ''' </summary>
    Private dsIcon As clsIcon
    Private dsFile As clsBK1
    Private dsInfo As clsBK2
    Private dsGBA As clsGBA
    ' Temp
    Private bDragIcon As Boolean
    ''' <summary>
    ''' Declared as Single despite its i prefix, so it can hold fractional values.
    ''' </summary>
    Private iIcon As Single
    ''' <summary>
    ''' Drag start position in integer pixel coordinates, with the scale at drag start kept as a
    ''' Double. Together they let a drag work relative to where it began.
    ''' </summary>
    Private pboxDragX As Integer
    Private pboxDragY As Integer
    Private pboxDragScale As Double
    ''' <summary>
    ''' Flags holding the state of the Ctrl and Shift keys, kept on the form so that mouse handling
    ''' can read them between events.
    ''' </summary>
    Private bCtrl As Boolean
    Private bShift As Boolean
    Private mousePt As Point
#End Region
    Private moZDS As ZDS2
    Private moPB As String
End Class
