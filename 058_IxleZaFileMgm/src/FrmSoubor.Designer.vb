<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSoubor
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSoubor))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LblEncrypt = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nm_PocetVerzi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblAdresar = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LblEdit = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LblRead = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblInsert = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LblVelikost = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ImgIcon = New System.Windows.Forms.PictureBox()
        Me.LblTyp = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtNazev = New Ixleza.Controls.ITextEditor()
        Me.ChkBackUp = New System.Windows.Forms.CheckBox()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Files_BackUp1 = New Files_BackUp()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Files_Protocol1 = New Files_Protocol()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.FrmSoubor_Fill_Panel = New System.Windows.Forms.Panel()
        Me._FrmSoubor_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmSoubor_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmSoubor_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmSoubor_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.nm_PocetVerzi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmSoubor_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.LblEncrypt)
        Me.UltraTabPageControl1.Controls.Add(Me.Label10)
        Me.UltraTabPageControl1.Controls.Add(Me.Label3)
        Me.UltraTabPageControl1.Controls.Add(Me.nm_PocetVerzi)
        Me.UltraTabPageControl1.Controls.Add(Me.LblAdresar)
        Me.UltraTabPageControl1.Controls.Add(Me.Label7)
        Me.UltraTabPageControl1.Controls.Add(Me.LblEdit)
        Me.UltraTabPageControl1.Controls.Add(Me.Label8)
        Me.UltraTabPageControl1.Controls.Add(Me.LblRead)
        Me.UltraTabPageControl1.Controls.Add(Me.Label5)
        Me.UltraTabPageControl1.Controls.Add(Me.LblInsert)
        Me.UltraTabPageControl1.Controls.Add(Me.Label6)
        Me.UltraTabPageControl1.Controls.Add(Me.LblVelikost)
        Me.UltraTabPageControl1.Controls.Add(Me.Label4)
        Me.UltraTabPageControl1.Controls.Add(Me.ImgIcon)
        Me.UltraTabPageControl1.Controls.Add(Me.LblTyp)
        Me.UltraTabPageControl1.Controls.Add(Me.Label2)
        Me.UltraTabPageControl1.Controls.Add(Me.Label1)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtNazev)
        Me.UltraTabPageControl1.Controls.Add(Me.ChkBackUp)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(450, 215)
        '
        'LblEncrypt
        '
        Me.LblEncrypt.BackColor = System.Drawing.Color.Transparent
        Me.LblEncrypt.Location = New System.Drawing.Point(150, 52)
        Me.LblEncrypt.Name = "LblEncrypt"
        Me.LblEncrypt.Size = New System.Drawing.Size(294, 20)
        Me.InboxControlStyler1.SetStyleSettings(Me.LblEncrypt, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.LblEncrypt.TabIndex = 22
        Me.LblEncrypt.Text = "Label5"
        Me.LblEncrypt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(62, 52)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(86, 20)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label10, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label10.TabIndex = 21
        Me.Label10.Tag = "<LS:20#>"
        Me.Label10.Text = "Šifrování :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(220, 186)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(224, 20)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label3, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label3.TabIndex = 20
        Me.Label3.Tag = "<LS:27#>"
        Me.Label3.Text = "0 = bez omezení"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nm_PocetVerzi
        '
        Appearance1.BorderColor = System.Drawing.Color.DarkGray
        Me.nm_PocetVerzi.Appearance = Appearance1
        Me.nm_PocetVerzi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_PocetVerzi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3DOld
        Me.nm_PocetVerzi.Location = New System.Drawing.Point(150, 184)
        Me.nm_PocetVerzi.MaskInput = "nnn"
        Me.nm_PocetVerzi.MaxValue = 999
        Me.nm_PocetVerzi.MinValue = 0
        Me.nm_PocetVerzi.Name = "nm_PocetVerzi"
        Me.nm_PocetVerzi.PromptChar = " "c
        Me.nm_PocetVerzi.Size = New System.Drawing.Size(68, 19)
        Me.nm_PocetVerzi.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_PocetVerzi.TabIndex = 19
        Me.nm_PocetVerzi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblAdresar
        '
        Me.LblAdresar.BackColor = System.Drawing.Color.Transparent
        Me.LblAdresar.Location = New System.Drawing.Point(150, 162)
        Me.LblAdresar.Name = "LblAdresar"
        Me.LblAdresar.Size = New System.Drawing.Size(294, 20)
        Me.InboxControlStyler1.SetStyleSettings(Me.LblAdresar, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.LblAdresar.TabIndex = 18
        Me.LblAdresar.Text = "Label5"
        Me.LblAdresar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(12, 162)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 20)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label7, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label7.TabIndex = 17
        Me.Label7.Tag = "<LS:25#>"
        Me.Label7.Text = "Původní adresář :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEdit
        '
        Me.LblEdit.BackColor = System.Drawing.Color.Transparent
        Me.LblEdit.Location = New System.Drawing.Point(150, 140)
        Me.LblEdit.Name = "LblEdit"
        Me.LblEdit.Size = New System.Drawing.Size(294, 20)
        Me.InboxControlStyler1.SetStyleSettings(Me.LblEdit, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.LblEdit.TabIndex = 16
        Me.LblEdit.Text = "Label5"
        Me.LblEdit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(62, 140)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 20)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label8, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label8.TabIndex = 15
        Me.Label8.Tag = "<LS:24#>"
        Me.Label8.Text = "Změněno :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblRead
        '
        Me.LblRead.BackColor = System.Drawing.Color.Transparent
        Me.LblRead.Location = New System.Drawing.Point(150, 118)
        Me.LblRead.Name = "LblRead"
        Me.LblRead.Size = New System.Drawing.Size(294, 20)
        Me.InboxControlStyler1.SetStyleSettings(Me.LblRead, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.LblRead.TabIndex = 14
        Me.LblRead.Text = "Label5"
        Me.LblRead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(62, 118)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 20)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label5, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label5.TabIndex = 13
        Me.Label5.Tag = "<LS:23#>"
        Me.Label5.Text = "Otevřeno :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblInsert
        '
        Me.LblInsert.BackColor = System.Drawing.Color.Transparent
        Me.LblInsert.Location = New System.Drawing.Point(150, 96)
        Me.LblInsert.Name = "LblInsert"
        Me.LblInsert.Size = New System.Drawing.Size(294, 20)
        Me.InboxControlStyler1.SetStyleSettings(Me.LblInsert, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.LblInsert.TabIndex = 12
        Me.LblInsert.Text = "Label5"
        Me.LblInsert.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(62, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 20)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label6, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label6.TabIndex = 11
        Me.Label6.Tag = "<LS:22#>"
        Me.Label6.Text = "Vloženo :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblVelikost
        '
        Me.LblVelikost.BackColor = System.Drawing.Color.Transparent
        Me.LblVelikost.Location = New System.Drawing.Point(150, 74)
        Me.LblVelikost.Name = "LblVelikost"
        Me.LblVelikost.Size = New System.Drawing.Size(294, 20)
        Me.InboxControlStyler1.SetStyleSettings(Me.LblVelikost, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.LblVelikost.TabIndex = 10
        Me.LblVelikost.Text = "Label3"
        Me.LblVelikost.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(62, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 20)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label4, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label4.TabIndex = 9
        Me.Label4.Tag = "<LS:21#>"
        Me.Label4.Text = "Velikost :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ImgIcon
        '
        Me.ImgIcon.BackColor = System.Drawing.Color.Transparent
        Me.ImgIcon.Location = New System.Drawing.Point(4, 6)
        Me.ImgIcon.Name = "ImgIcon"
        Me.ImgIcon.Size = New System.Drawing.Size(56, 44)
        Me.ImgIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.InboxControlStyler1.SetStyleSettings(Me.ImgIcon, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.ImgIcon.TabIndex = 8
        Me.ImgIcon.TabStop = False
        '
        'LblTyp
        '
        Me.LblTyp.BackColor = System.Drawing.Color.Transparent
        Me.LblTyp.Location = New System.Drawing.Point(150, 30)
        Me.LblTyp.Name = "LblTyp"
        Me.LblTyp.Size = New System.Drawing.Size(294, 20)
        Me.InboxControlStyler1.SetStyleSettings(Me.LblTyp, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.LblTyp.TabIndex = 7
        Me.LblTyp.Text = "Label3"
        Me.LblTyp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(62, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 20)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label2.TabIndex = 6
        Me.Label2.Tag = "<LS:19#>"
        Me.Label2.Text = "Typ souboru :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(62, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 20)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:18#>"
        Me.Label1.Text = "Název souboru :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtNazev
        '
        Appearance2.BorderColor = System.Drawing.Color.DarkGray
        Me.TxtNazev.Appearance = Appearance2
        Me.TxtNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtNazev.Location = New System.Drawing.Point(148, 6)
        Me.TxtNazev.Name = "TxtNazev"
        Me.TxtNazev.Size = New System.Drawing.Size(296, 19)
        Me.TxtNazev.TabIndex = 2
        Me.TxtNazev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkBackUp
        '
        Me.ChkBackUp.BackColor = System.Drawing.Color.Transparent
        Me.ChkBackUp.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkBackUp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ChkBackUp.Location = New System.Drawing.Point(12, 184)
        Me.ChkBackUp.Name = "ChkBackUp"
        Me.ChkBackUp.Size = New System.Drawing.Size(136, 22)
        Me.InboxControlStyler1.SetStyleSettings(Me.ChkBackUp, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.ChkBackUp.TabIndex = 5
        Me.ChkBackUp.Tag = "<LS:26#>"
        Me.ChkBackUp.Text = "Zálohování verzí"
        Me.ChkBackUp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkBackUp.UseVisualStyleBackColor = False
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(450, 215)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Files_BackUp1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(450, 215)
        '
        'Files_BackUp1
        '
        Me.Files_BackUp1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Files_BackUp1.Location = New System.Drawing.Point(0, 0)
        Me.Files_BackUp1.Name = "Files_BackUp1"
        Me.Files_BackUp1.Size = New System.Drawing.Size(450, 215)
        Me.Files_BackUp1.TabIndex = 0
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Files_Protocol1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(450, 215)
        '
        'Files_Protocol1
        '
        Me.Files_Protocol1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Files_Protocol1.Location = New System.Drawing.Point(0, 0)
        Me.Files_Protocol1.Name = "Files_Protocol1"
        Me.Files_Protocol1.Size = New System.Drawing.Size(450, 215)
        Me.Files_Protocol1.TabIndex = 0
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.Image = resources.GetObject("Appearance3.Image")
        Me.BtnOK.Appearance = Appearance3
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(294, 252)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(82, 28)
        Me.BtnOK.TabIndex = 1
        Me.BtnOK.Tag = "<LS:28#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(380, 252)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(82, 28)
        Me.BtnCancel.TabIndex = 3
        Me.BtnCancel.Tag = "<LS:29#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'UltraTabControl1
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Me.UltraTabControl1.ClientAreaAppearance = Appearance4
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Location = New System.Drawing.Point(10, 10)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(452, 236)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.UltraTabControl1.TabIndex = 6
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Tag = "<LS:110#>"
        UltraTab1.Text = "Soubor"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Tag = "<LS:111#>"
        UltraTab2.Text = "Oprávnění"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Tag = "<LS:112#>"
        UltraTab3.Text = "Zálohy"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Tag = "<LS:113#>"
        UltraTab4.Text = "Protokol přístupů"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(450, 215)
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedFixed
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'FrmSoubor_Fill_Panel
        '
        Me.FrmSoubor_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.FrmSoubor_Fill_Panel.Controls.Add(Me.BtnCancel)
        Me.FrmSoubor_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmSoubor_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmSoubor_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmSoubor_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.FrmSoubor_Fill_Panel.Name = "FrmSoubor_Fill_Panel"
        Me.FrmSoubor_Fill_Panel.Size = New System.Drawing.Size(470, 288)
        Me.FrmSoubor_Fill_Panel.TabIndex = 0
        '
        '_FrmSoubor_Toolbars_Dock_Area_Left
        '
        Me._FrmSoubor_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSoubor_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._FrmSoubor_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmSoubor_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSoubor_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmSoubor_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FrmSoubor_Toolbars_Dock_Area_Left.Name = "_FrmSoubor_Toolbars_Dock_Area_Left"
        Me._FrmSoubor_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 288)
        Me._FrmSoubor_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmSoubor_Toolbars_Dock_Area_Right
        '
        Me._FrmSoubor_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSoubor_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._FrmSoubor_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmSoubor_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSoubor_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmSoubor_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(474, 24)
        Me._FrmSoubor_Toolbars_Dock_Area_Right.Name = "_FrmSoubor_Toolbars_Dock_Area_Right"
        Me._FrmSoubor_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 288)
        Me._FrmSoubor_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmSoubor_Toolbars_Dock_Area_Top
        '
        Me._FrmSoubor_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSoubor_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._FrmSoubor_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmSoubor_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSoubor_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmSoubor_Toolbars_Dock_Area_Top.Name = "_FrmSoubor_Toolbars_Dock_Area_Top"
        Me._FrmSoubor_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(478, 24)
        Me._FrmSoubor_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmSoubor_Toolbars_Dock_Area_Bottom
        '
        Me._FrmSoubor_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSoubor_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._FrmSoubor_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmSoubor_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSoubor_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmSoubor_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 312)
        Me._FrmSoubor_Toolbars_Dock_Area_Bottom.Name = "_FrmSoubor_Toolbars_Dock_Area_Bottom"
        Me._FrmSoubor_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(478, 4)
        Me._FrmSoubor_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmSoubor
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(478, 316)
        Me.Controls.Add(Me.FrmSoubor_Fill_Panel)
        Me.Controls.Add(Me._FrmSoubor_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmSoubor_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmSoubor_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmSoubor_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSoubor"
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:17#>"
        Me.Text = "FrmSoubor"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.nm_PocetVerzi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmSoubor_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents TxtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents ChkBackUp As System.Windows.Forms.CheckBox
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblTyp As System.Windows.Forms.Label
    Friend WithEvents ImgIcon As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LblVelikost As System.Windows.Forms.Label
    Friend WithEvents LblInsert As System.Windows.Forms.Label
    Friend WithEvents LblRead As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblEdit As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LblAdresar As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents nm_PocetVerzi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Files_BackUp1 As Files_BackUp
    Friend WithEvents Files_Protocol1 As Files_Protocol
    Friend WithEvents LblEncrypt As System.Windows.Forms.Label
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents FrmSoubor_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmSoubor_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmSoubor_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmSoubor_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmSoubor_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
