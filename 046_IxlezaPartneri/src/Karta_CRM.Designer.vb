<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Karta_CRM
    Inherits Ixleza.Controls.IForm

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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Karta_CRM))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.txtPoznamky = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlTaskListEmbedded1 = New Ixleza._7.Project.ctlTaskListEmbedded()
        Me.typkontaktu = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.chk_Hotovo = New Ixleza.Controls.IStandardCheckBox()
        Me.LblOsoba = New Ixleza.Controls.ILabel()
        Me.Karta_CRM_Fill_Panel = New System.Windows.Forms.Panel()
        Me.lblDatum = New Ixleza.Controls.ILabel()
        Me.ITab1 = New Ixleza.Controls.ITab()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.LblGPSLongitude = New Ixleza.Controls.ILabel()
        Me.LblGPSLatitude = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.txt_duvod = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.AX_Doklad1 = New Core.AX_Doklad()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.txtPoznamky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.typkontaktu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_Hotovo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Karta_CRM_Fill_Panel.SuspendLayout()
        CType(Me.ITab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITab1.SuspendLayout()
        CType(Me.txt_duvod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel7)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 35)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(869, 464)
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.Controls.Add(Me.txtPoznamky)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel7.Size = New System.Drawing.Size(869, 464)
        Me.Panel7.TabIndex = 9
        '
        'txtPoznamky
        '
        Me.txtPoznamky.AlwaysInEditMode = True
        Appearance2.FontData.SizeInPoints = 12.0!
        Me.txtPoznamky.Appearance = Appearance2
        Me.txtPoznamky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPoznamky.Location = New System.Drawing.Point(5, 5)
        Me.txtPoznamky.Multiline = True
        Me.txtPoznamky.Name = "txtPoznamky"
        Me.txtPoznamky.NullText = "Popis úkolu..."
        Appearance3.ForeColor = System.Drawing.Color.DarkGray
        Me.txtPoznamky.NullTextAppearance = Appearance3
        Me.txtPoznamky.Scrollbars = System.Windows.Forms.ScrollBars.Both
        Me.txtPoznamky.Size = New System.Drawing.Size(859, 454)
        Me.txtPoznamky.TabIndex = 7
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.CtlTaskListEmbedded1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(869, 464)
        '
        'CtlTaskListEmbedded1
        '
        Me.CtlTaskListEmbedded1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlTaskListEmbedded1.Location = New System.Drawing.Point(0, 0)
        Me.CtlTaskListEmbedded1.Name = "CtlTaskListEmbedded1"
        Me.CtlTaskListEmbedded1.Size = New System.Drawing.Size(869, 464)
        Me.CtlTaskListEmbedded1.TabIndex = 0
        '
        'typkontaktu
        '
        Me.typkontaktu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.typkontaktu.Appearance = Appearance4
        Me.typkontaktu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        EditorButton1.Key = "Get"
        EditorButton1.Text = "..."
        Me.typkontaktu.ButtonsRight.Add(EditorButton1)
        Me.typkontaktu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.typkontaktu.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.typkontaktu.Location = New System.Drawing.Point(109, 63)
        Me.typkontaktu.Name = "typkontaktu"
        Me.typkontaktu.Size = New System.Drawing.Size(870, 19)
        Me.typkontaktu.TabIndex = 1
        Me.typkontaktu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label3
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance5
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(7, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 21)
        Me.Label3.TabIndex = 8
        Me.Label3.Tag = ""
        Me.Label3.Text = "Typ:"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(934, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:27#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(856, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:26#>"
        Me.BtnOK.Text = "Uložit"
        '
        'chk_Hotovo
        '
        Me.chk_Hotovo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_Hotovo.AutoTranslate = True
        Me.chk_Hotovo.Location = New System.Drawing.Point(810, 112)
        Me.chk_Hotovo.Name = "chk_Hotovo"
        Me.chk_Hotovo.Size = New System.Drawing.Size(169, 34)
        Me.chk_Hotovo.TabIndex = 0
        Me.chk_Hotovo.Tag = "<LS:25#>"
        Me.chk_Hotovo.Text = "Toto jednání je uzavřeno"
        '
        'LblOsoba
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblOsoba.Appearance = Appearance6
        Me.LblOsoba.AutoTranslate = True
        Me.LblOsoba.Location = New System.Drawing.Point(110, 10)
        Me.LblOsoba.Name = "LblOsoba"
        Me.LblOsoba.Size = New System.Drawing.Size(360, 20)
        Me.LblOsoba.TabIndex = 8
        Me.LblOsoba.Text = "Osoba"
        '
        'Karta_CRM_Fill_Panel
        '
        Me.Karta_CRM_Fill_Panel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Karta_CRM_Fill_Panel.Controls.Add(Me.chk_Hotovo)
        Me.Karta_CRM_Fill_Panel.Controls.Add(Me.lblDatum)
        Me.Karta_CRM_Fill_Panel.Controls.Add(Me.ITab1)
        Me.Karta_CRM_Fill_Panel.Controls.Add(Me.LblGPSLongitude)
        Me.Karta_CRM_Fill_Panel.Controls.Add(Me.LblGPSLatitude)
        Me.Karta_CRM_Fill_Panel.Controls.Add(Me.UltraLabel8)
        Me.Karta_CRM_Fill_Panel.Controls.Add(Me.UltraLabel6)
        Me.Karta_CRM_Fill_Panel.Controls.Add(Me.txt_duvod)
        Me.Karta_CRM_Fill_Panel.Controls.Add(Me.UltraLabel3)
        Me.Karta_CRM_Fill_Panel.Controls.Add(Me.typkontaktu)
        Me.Karta_CRM_Fill_Panel.Controls.Add(Me.LblOsoba)
        Me.Karta_CRM_Fill_Panel.Controls.Add(Me.Label3)
        Me.Karta_CRM_Fill_Panel.Controls.Add(Me.AX_Doklad1)
        Me.Karta_CRM_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Karta_CRM_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Karta_CRM_Fill_Panel.Location = New System.Drawing.Point(0, 35)
        Me.Karta_CRM_Fill_Panel.Name = "Karta_CRM_Fill_Panel"
        Me.Karta_CRM_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.Karta_CRM_Fill_Panel.Size = New System.Drawing.Size(1017, 651)
        Me.Karta_CRM_Fill_Panel.TabIndex = 1
        '
        'lblDatum
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblDatum.Appearance = Appearance7
        Me.lblDatum.AutoTranslate = True
        Me.lblDatum.Location = New System.Drawing.Point(110, 36)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(100, 21)
        Me.lblDatum.TabIndex = 371
        Me.lblDatum.Text = "Osoba"
        '
        'ITab1
        '
        Appearance8.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance8.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance8.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Me.ITab1.ActiveTabAppearance = Appearance8
        Me.ITab1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance9.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance9.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance9.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Appearance9.FontData.Name = "Calibri"
        Appearance9.FontData.SizeInPoints = 9.0!
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.ITab1.Appearance = Appearance9
        Me.ITab1.AutoTranslate = True
        Me.ITab1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl1)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl2)
        Appearance10.BorderColor = System.Drawing.Color.Transparent
        Appearance10.BorderColor2 = System.Drawing.Color.Transparent
        Appearance10.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.ITab1.HotTrackAppearance = Appearance10
        Me.ITab1.ImageSize = New System.Drawing.Size(38, 16)
        Me.ITab1.InterTabSpacing = New Infragistics.Win.DefaultableInteger(0)
        Me.ITab1.Location = New System.Drawing.Point(110, 112)
        Me.ITab1.Name = "ITab1"
        Appearance11.BackColor = System.Drawing.Color.Gainsboro
        Appearance11.BorderColor = System.Drawing.Color.Transparent
        Appearance11.BorderColor2 = System.Drawing.Color.Transparent
        Appearance11.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance11.FontData.BoldAsString = "False"
        Me.ITab1.SelectedTabAppearance = Appearance11
        Me.ITab1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.ITab1.Size = New System.Drawing.Size(869, 499)
        Me.ITab1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Outlook
        Me.ITab1.TabButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Appearance12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ITab1.TabHeaderAreaAppearance = Appearance12
        Me.ITab1.TabIndex = 370
        Me.ITab1.TabPadding = New System.Drawing.Size(10, 8)
        Me.ITab1.TabPageMargins.Bottom = 0
        Me.ITab1.TabPageMargins.Left = 0
        Me.ITab1.TabPageMargins.Right = 0
        Me.ITab1.TabPageMargins.Top = 1
        UltraTab1.Key = "Content"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Obsah"
        UltraTab2.Key = "Tasks"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Úkoly"
        Me.ITab1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.ITab1.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDIPlus
        Me.ITab1.UseAppStyling = False
        Me.ITab1.UseOsThemes = False
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(869, 464)
        '
        'LblGPSLongitude
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.FontData.Name = "Tahoma"
        Appearance13.TextVAlignAsString = "Middle"
        Me.LblGPSLongitude.Appearance = Appearance13
        Me.LblGPSLongitude.AutoTranslate = True
        Me.LblGPSLongitude.Location = New System.Drawing.Point(425, 36)
        Me.LblGPSLongitude.Name = "LblGPSLongitude"
        Me.LblGPSLongitude.Size = New System.Drawing.Size(100, 21)
        Me.LblGPSLongitude.TabIndex = 369
        Me.LblGPSLongitude.Text = "Osoba"
        '
        'LblGPSLatitude
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.FontData.Name = "Tahoma"
        Appearance14.TextVAlignAsString = "Middle"
        Me.LblGPSLatitude.Appearance = Appearance14
        Me.LblGPSLatitude.AutoTranslate = True
        Me.LblGPSLatitude.Location = New System.Drawing.Point(319, 36)
        Me.LblGPSLatitude.Name = "LblGPSLatitude"
        Me.LblGPSLatitude.Size = New System.Drawing.Size(100, 21)
        Me.LblGPSLatitude.TabIndex = 367
        Me.LblGPSLatitude.Text = "Osoba"
        '
        'UltraLabel8
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance15
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.Location = New System.Drawing.Point(207, 36)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(106, 21)
        Me.UltraLabel8.TabIndex = 368
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Souřadnice:"
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance16
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(4, 617)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(100, 26)
        Me.UltraLabel6.TabIndex = 366
        Me.UltraLabel6.Tag = ""
        Me.UltraLabel6.Text = "Týká se dokladu:"
        '
        'txt_duvod
        '
        Me.txt_duvod.AccessibleDescription = "Editors"
        Me.txt_duvod.AccessibleName = "Editors"
        Me.txt_duvod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.BackColor2 = System.Drawing.Color.White
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.txt_duvod.Appearance = Appearance17
        Me.txt_duvod.AutoTranslate = True
        Me.txt_duvod.BackColor = System.Drawing.Color.White
        Me.txt_duvod.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txt_duvod.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txt_duvod.Location = New System.Drawing.Point(109, 87)
        Me.txt_duvod.MaxLength = 100
        Me.txt_duvod.Name = "txt_duvod"
        Me.txt_duvod.Size = New System.Drawing.Size(869, 19)
        Me.txt_duvod.TabIndex = 2
        Me.txt_duvod.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.FontData.BoldAsString = "False"
        Appearance18.FontData.Name = "Tahoma"
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance18
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(8, 88)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(99, 20)
        Me.UltraLabel3.TabIndex = 1
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Předmět:"
        '
        'AX_Doklad1
        '
        Me.AX_Doklad1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AX_Doklad1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Doklad1.BackColor_Label = System.Drawing.Color.White
        Me.AX_Doklad1.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.AX_Doklad1.Format = Core.AX_Doklad.AXFormat.BSP
        Me.AX_Doklad1.IDDoklad = -1
        Me.AX_Doklad1.IDKontakt = -1
        Me.AX_Doklad1.IsReadOnly = False
        Me.AX_Doklad1.Location = New System.Drawing.Point(110, 617)
        Me.AX_Doklad1.Name = "AX_Doklad1"
        Me.AX_Doklad1.Size = New System.Drawing.Size(869, 26)
        Me.AX_Doklad1.TabIndex = 4
        Me.AX_Doklad1.TabStop = False
        Me.AX_Doklad1.VeiwPrijateDoklady = True
        Me.AX_Doklad1.View_ClearButton = True
        Me.AX_Doklad1.View_EditButton = True
        Me.AX_Doklad1.View_GetButton = True
        Me.AX_Doklad1.View_StavUhrady = True
        Me.AX_Doklad1.ViewFactoring = True
        Me.AX_Doklad1.ViewInterniDoklady = True
        Me.AX_Doklad1.ViewPrijateDodaciListy = CType(-1, Core.GrmGetDoklady.ZobrazeniDodacichListu)
        Me.AX_Doklad1.ViewStavUhrady = CType(-1, Core.NETCore.Doklady.Vydane.Enums.StavUhrady)
        Me.AX_Doklad1.ViewVydaneDoklady = True
        Me.AX_Doklad1.ViewZapocty = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 686)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1017, 44)
        Me.Panel6.TabIndex = 1
        '
        'UltraLabel7
        '
        Appearance19.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance19.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraLabel7.Appearance = Appearance19
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(1017, 1)
        Me.UltraLabel7.TabIndex = 2
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2015, 12, 9, 12, 38, 50, 675)
        Me.IFormMainBar1.DateTo = New Date(2015, 12, 9, 12, 38, 50, 675)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.None
        Me.IFormMainBar1.Description = ""
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = Nothing
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(1017, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.LastMonth
        Me.IFormMainBar1.TabIndex = 2
        Me.IFormMainBar1.Text = "CRM aktivita"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'Karta_CRM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(1017, 730)
        Me.Controls.Add(Me.Karta_CRM_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MaximizeBox = False
        Me.Name = "Karta_CRM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Jednání s partnerem"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.txtPoznamky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.typkontaktu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_Hotovo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Karta_CRM_Fill_Panel.ResumeLayout(False)
        Me.Karta_CRM_Fill_Panel.PerformLayout()
        CType(Me.ITab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITab1.ResumeLayout(False)
        CType(Me.txt_duvod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents typkontaktu As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents chk_Hotovo As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents LblOsoba As Ixleza.Controls.ILabel
    Friend WithEvents Karta_CRM_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents AX_Doklad1 As Core.AX_Doklad
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents txt_duvod As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents LblGPSLongitude As Ixleza.Controls.ILabel
    Friend WithEvents LblGPSLatitude As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents ITab1 As Ixleza.Controls.ITab
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents txtPoznamky As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblDatum As Ixleza.Controls.ILabel
    Friend WithEvents CtlTaskListEmbedded1 As Ixleza._7.Project.ctlTaskListEmbedded
End Class
