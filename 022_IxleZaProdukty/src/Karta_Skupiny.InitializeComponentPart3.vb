Imports Ixleza.Controls
Imports Core
Imports ADODB
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Cross
Imports IxleZa.Cross.Karta_Skupiny
Imports Infragistics.Win

Partial Public Class Karta_Skupiny
    Inherits Ixleza.Controls.IForm

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance535 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton18 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance536 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton17 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Edit")
        Dim Appearance530 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton20 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Test")
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo8 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Kód skupiny. Může obsahovat libovolné znaky včetně mezer (max. 25 znaků)", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance3100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3327 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3328 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3329 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance3332 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab15 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab16 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab17 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab18 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab14 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab19 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab20 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab30 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance385 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54321 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance547 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5374 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance539 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5321 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'UltraLabel22
        '
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel22.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel22.Location = New System.Drawing.Point(250, 40)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(123, 21)
        Me.UltraLabel22.TabIndex = 360
        Me.UltraLabel22.Tag = ""
        Me.UltraLabel22.Text = "Body"
        '
        'nmBodovaHodnotaFaktura
        '
        Me.nmBodovaHodnotaFaktura.AutoSize = False
        Me.nmBodovaHodnotaFaktura.FormatString = "#0"
        Me.nmBodovaHodnotaFaktura.Location = New System.Drawing.Point(156, 40)
        Me.nmBodovaHodnotaFaktura.MaskInput = "nnnn"
        Me.nmBodovaHodnotaFaktura.MinValue = 0
        Me.nmBodovaHodnotaFaktura.Name = "nmBodovaHodnotaFaktura"
        Me.nmBodovaHodnotaFaktura.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmBodovaHodnotaFaktura.Size = New System.Drawing.Size(88, 20)
        Me.nmBodovaHodnotaFaktura.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmBodovaHodnotaFaktura.TabIndex = 356
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.CtlOEList1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(1103, 339)
        '
        'btnArchivace
        '
        Me.btnArchivace.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.btnArchivace.Appearance = Appearance3
        Me.btnArchivace.AutoTranslate = True
        Me.btnArchivace.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013Button
        Me.btnArchivace.Location = New System.Drawing.Point(845, 10)
        Me.btnArchivace.Name = "btnArchivace"
        Me.btnArchivace.ShowOutline = False
        Me.btnArchivace.Size = New System.Drawing.Size(92, 25)
        Me.btnArchivace.TabIndex = 2
        Me.btnArchivace.Tag = "<LS:489#>"
        Me.btnArchivace.Text = "Archivace"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(1021, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:491#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.AccessibleDescription = "Editors"
        Me.BtnOK.AccessibleName = "Editors"
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013Button
        Me.BtnOK.Location = New System.Drawing.Point(943, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:490#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Label8
        '
        Appearance44.ForeColor = System.Drawing.Color.Black
        Appearance44.TextHAlignAsString = "Right"
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacterWithLineLimit
        Appearance44.TextVAlignAsString = "Middle"
        Me.Label8.Appearance = Appearance44
        Me.Label8.AutoTranslate = True
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(266, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 19)
        Me.Label8.TabIndex = 230
        Me.Label8.Tag = "<LS:479#>"
        Me.Label8.Text = "Název (dodatečný) :"
        '
        'Label16
        '
        Appearance535.ForeColor = System.Drawing.Color.Black
        Appearance535.TextHAlignAsString = "Right"
        Appearance535.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacterWithLineLimit
        Appearance535.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance535
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(266, 50)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 19)
        Me.Label16.TabIndex = 162
        Me.Label16.Tag = "<LS:478#>"
        Me.Label16.Text = "Název :"
        '
        'TxtNazev
        '
        Me.TxtNazev.AccessibleDescription = "Editors"
        Me.TxtNazev.AccessibleName = "Editors"
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BackColor2 = System.Drawing.Color.White
        Me.TxtNazev.Appearance = Appearance4
        Me.TxtNazev.AutoTranslate = True
        Me.TxtNazev.BackColor = System.Drawing.Color.White
        Me.TxtNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance45.TextHAlignAsString = "Center"
        EditorButton18.Appearance = Appearance45
        EditorButton18.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013Button
        EditorButton18.Key = "Get"
        EditorButton18.Text = "..."
        EditorButton18.Width = 20
        Me.TxtNazev.ButtonsRight.Add(EditorButton18)
        Me.TxtNazev.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtNazev.Location = New System.Drawing.Point(378, 50)
        Me.TxtNazev.MaximumSize = New System.Drawing.Size(822, 0)
        Me.TxtNazev.Name = "TxtNazev"
        Me.TxtNazev.ReadOnly = True
        Me.TxtNazev.Size = New System.Drawing.Size(383, 19)
        Me.TxtNazev.TabIndex = 4
        Me.TxtNazev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtKodZbozi
        '
        Me.TxtKodZbozi.AccessibleDescription = "Editors"
        Me.TxtKodZbozi.AccessibleName = "Editors"
        Appearance536.FontData.BoldAsString = "True"
        Appearance536.FontData.SizeInPoints = 10.0!
        Me.TxtKodZbozi.Appearance = Appearance536
        Me.TxtKodZbozi.AutoSize = False
        Me.TxtKodZbozi.AutoTranslate = True
        Me.TxtKodZbozi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance530.Image = My.Resources.Resources.Edit
        Appearance530.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance530.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton17.Appearance = Appearance530
        EditorButton17.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013Button
        EditorButton17.Key = "Edit"
        EditorButton17.Width = 22
        Appearance54.Image = My.Resources.Resources.Symbol_White_Information
        Appearance54.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance54.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance54.TextHAlignAsString = "Center"
        Appearance54.TextVAlignAsString = "Middle"
        EditorButton20.Appearance = Appearance54
        EditorButton20.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013Button
        EditorButton20.Key = "Test"
        EditorButton20.Text = ""
        EditorButton20.Width = 22
        Me.TxtKodZbozi.ButtonsRight.Add(EditorButton17)
        Me.TxtKodZbozi.ButtonsRight.Add(EditorButton20)
        Me.TxtKodZbozi.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtKodZbozi.Location = New System.Drawing.Point(378, 27)
        Me.TxtKodZbozi.MaxLength = 45
        Me.TxtKodZbozi.Name = "TxtKodZbozi"
        Me.TxtKodZbozi.ReadOnly = True
        Me.TxtKodZbozi.Size = New System.Drawing.Size(222, 20)
        Me.TxtKodZbozi.TabIndex = 0
        UltraToolTipInfo8.ToolTipText = "Kód skupiny. Může obsahovat libovolné znaky včetně mezer (max. 25 znaků)"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.TxtKodZbozi, UltraToolTipInfo8)
        Me.TxtKodZbozi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Karta_Skupiny_Fill_Panel
        '
        Me.Karta_Skupiny_Fill_Panel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Karta_Skupiny_Fill_Panel.Controls.Add(Me.Panel1)
        Me.Karta_Skupiny_Fill_Panel.Controls.Add(Me.Panel2)
        Me.Karta_Skupiny_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Karta_Skupiny_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Karta_Skupiny_Fill_Panel.Location = New System.Drawing.Point(0, 65)
        Me.Karta_Skupiny_Fill_Panel.Name = "Karta_Skupiny_Fill_Panel"
        Me.Karta_Skupiny_Fill_Panel.Size = New System.Drawing.Size(1103, 583)
        Me.Karta_Skupiny_Fill_Panel.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.tbMain)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 208)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Panel1.Size = New System.Drawing.Size(1103, 375)
        Me.Panel1.TabIndex = 1
        '
        'tbMain
        '
        Me.tbMain.AccessibleName = ""
        Appearance3100.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance3100.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance3100.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance3100.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3100.BorderColor = System.Drawing.Color.Transparent
        Appearance3100.FontData.BoldAsString = "False"
        Me.tbMain.ActiveTabAppearance = Appearance3100
        Me.tbMain.AllowTabMoving = True
        Appearance3101.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance3101.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance3101.BorderColor = System.Drawing.Color.Transparent
        Appearance3101.BorderColor2 = System.Drawing.Color.Transparent
        Appearance3101.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance3101.FontData.SizeInPoints = 10.0!
        Appearance3101.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.tbMain.Appearance = Appearance3101
        Me.tbMain.AutoTranslate = True
        Appearance3327.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance3327.BorderColor = System.Drawing.Color.Transparent
        Appearance3327.BorderColor2 = System.Drawing.Color.Transparent
        Me.tbMain.ClientAreaAppearance = Appearance3327
        Me.tbMain.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbMain.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl6)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl5)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl7)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl9)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl11)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl17)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl18)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl19)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl20)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl21)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl22)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl25)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl26)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl1)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl2)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl3)
        Me.tbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbMain.Location = New System.Drawing.Point(0, 5)
        Me.tbMain.Name = "tbMain"
        Appearance3328.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance3328.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance3328.ForeColor = System.Drawing.Color.White
        Me.tbMain.SelectedTabAppearance = Appearance3328
        Me.tbMain.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbMain.Size = New System.Drawing.Size(1103, 370)
        Me.tbMain.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(10)
        Me.tbMain.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(10)
        Me.tbMain.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Flat
        Appearance3329.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance3329.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.tbMain.TabHeaderAreaAppearance = Appearance3329
        Me.tbMain.TabIndex = 458
        Me.tbMain.TabPadding = New System.Drawing.Size(-2, 2)
        Me.tbMain.TabPageMargins.Bottom = 0
        Me.tbMain.TabPageMargins.Left = 0
        Me.tbMain.TabPageMargins.Right = 0
        Me.tbMain.TabPageMargins.Top = 5
        Appearance3332.BorderColor = System.Drawing.Color.Transparent
        UltraTab4.Appearance = Appearance3332
        UltraTab4.Key = "Suppliers"
        UltraTab4.TabPage = Me.UltraTabPageControl5
        UltraTab4.Text = "Dodavatelé"
        UltraTab3.Key = "Pricing"
        UltraTab3.TabPage = Me.UltraTabPageControl6
        UltraTab3.Text = "Ceny"
        UltraTab7.Key = "Replacement"
        UltraTab7.TabPage = Me.UltraTabPageControl7
        UltraTab7.Text = "Náhrady"
        UltraTab8.TabPage = Me.UltraTabSharedControlsPage3
        UltraTab8.Text = "tab1"
        UltraTab8.Visible = False
        UltraTab9.Key = "Copies"
        UltraTab9.TabPage = Me.UltraTabPageControl9
        UltraTab9.Text = "Kopie"
        UltraTab10.Key = "Properties"
        UltraTab10.TabPage = Me.UltraTabPageControl11
        UltraTab10.Text = "Vlastnosti"
        UltraTab11.Key = "Eshop"
        UltraTab11.TabPage = Me.UltraTabPageControl17
        UltraTab11.Text = "Eshop"
        UltraTab12.Key = "PartsOfSet"
        UltraTab12.TabPage = Me.UltraTabPageControl19
        UltraTab12.Text = "Obsah sady"
        UltraTab15.Key = "TecDoc"
        UltraTab15.TabPage = Me.UltraTabPageControl20
        UltraTab15.Text = "TecDoc"
        UltraTab16.Key = "Intergroups"
        UltraTab16.TabPage = Me.UltraTabPageControl21
        UltraTab16.Text = "Meziskupiny"
        UltraTab17.Key = "Surcharges"
        UltraTab17.TabPage = Me.UltraTabPageControl22
        UltraTab17.Text = "Příplatky"
        UltraTab18.Key = "Production"
        UltraTab18.TabPage = Me.UltraTabPageControl25
        UltraTab18.Text = "Výroba"
        UltraTab14.Key = "Accounting"
        UltraTab14.TabPage = Me.UltraTabPageControl26
        UltraTab14.Text = "Účtování & výkazy"
        UltraTab13.Key = "EAN"
        UltraTab13.TabPage = Me.UltraTabPageControl1
        UltraTab13.Text = "EAN"
        UltraTab19.Key = "Options"
        UltraTab19.TabPage = Me.UltraTabPageControl18
        UltraTab19.Text = "Nastavení"
        UltraTab20.Key = "BonusPoints"
        UltraTab20.TabPage = Me.UltraTabPageControl2
        UltraTab20.Text = "Bonusy"
        UltraTab30.Key = "OE"
        UltraTab30.TabPage = Me.UltraTabPageControl3
        UltraTab30.Text = "OE čísla"
        Me.tbMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4, UltraTab3, UltraTab7, UltraTab8, UltraTab9, UltraTab10, UltraTab11, UltraTab12, UltraTab15, UltraTab16, UltraTab17, UltraTab18, UltraTab14, UltraTab13, UltraTab19, UltraTab20, UltraTab30})
        Me.tbMain.UseAppStyling = False
        Me.tbMain.UseMnemonics = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbMain.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(1103, 339)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TxtPopis)
        Me.Panel2.Controls.Add(Me.TxtNazev3)
        Me.Panel2.Controls.Add(Me.txtNazev2)
        Me.Panel2.Controls.Add(Me.DTVyprodej)
        Me.Panel2.Controls.Add(Me.chkVyprodej)
        Me.Panel2.Controls.Add(Me.ILabel3)
        Me.Panel2.Controls.Add(Me.txtProductQuality)
        Me.Panel2.Controls.Add(Me.lblManager)
        Me.Panel2.Controls.Add(Me.ILabel2)
        Me.Panel2.Controls.Add(Me.DTNovinkaDo)
        Me.Panel2.Controls.Add(Me.chkNovinka)
        Me.Panel2.Controls.Add(Me.MenuSplitterV1)
        Me.Panel2.Controls.Add(Me.AX_Obrazky1)
        Me.Panel2.Controls.Add(Me.txtIdentifC)
        Me.Panel2.Controls.Add(Me.txtIdentifB)
        Me.Panel2.Controls.Add(Me.UltraLabel11)
        Me.Panel2.Controls.Add(Me.txtIdentifA)
        Me.Panel2.Controls.Add(Me.UltraLabel15)
        Me.Panel2.Controls.Add(Me.txtOECislo)
        Me.Panel2.Controls.Add(Me.UltraLabel8)
        Me.Panel2.Controls.Add(Me.TxtNazev)
        Me.Panel2.Controls.Add(Me.txtTecDocBrandID)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.txtTecDocBrand)
        Me.Panel2.Controls.Add(Me.txtTecDocNumber)
        Me.Panel2.Controls.Add(Me.UltraLabel3)
        Me.Panel2.Controls.Add(Me.TxtKodZbozi)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.chkUzamknoutTecDoc)
        Me.Panel2.Controls.Add(Me.UltraLabel4)
        Me.Panel2.Controls.Add(Me.lblZarazaniNazvu)
        Me.Panel2.Controls.Add(Me.UltraLabel10)
        Me.Panel2.Controls.Add(Me.UltraLabel5)
        Me.Panel2.Controls.Add(Me.UltraLabel9)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1103, 208)
        Me.Panel2.TabIndex = 0
        '
        'TxtPopis
        '
        Me.TxtPopis.AutoTranslate = True
        Me.TxtPopis.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPopis.Location = New System.Drawing.Point(378, 92)
        Me.TxtPopis.Name = "TxtPopis"
        Me.TxtPopis.Size = New System.Drawing.Size(656, 19)
        Me.TxtPopis.TabIndex = 364
        Me.TxtPopis.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtNazev3
        '
        Me.TxtNazev3.AutoTranslate = True
        Me.TxtNazev3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtNazev3.Location = New System.Drawing.Point(667, 71)
        Me.TxtNazev3.Name = "TxtNazev3"
        Me.TxtNazev3.Size = New System.Drawing.Size(367, 19)
        Me.TxtNazev3.TabIndex = 363
        Me.TxtNazev3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtNazev2
        '
        Me.txtNazev2.AutoTranslate = True
        Me.txtNazev2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtNazev2.Location = New System.Drawing.Point(378, 71)
        Me.txtNazev2.Name = "txtNazev2"
        Me.txtNazev2.Size = New System.Drawing.Size(283, 19)
        Me.txtNazev2.TabIndex = 362
        Me.txtNazev2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DTVyprodej
        '
        Me.DTVyprodej.DateTime = New Date(2014, 10, 24, 0, 0, 0, 0)
        Me.DTVyprodej.Location = New System.Drawing.Point(583, 134)
        Me.DTVyprodej.Name = "DTVyprodej"
        Me.DTVyprodej.Size = New System.Drawing.Size(90, 21)
        Me.DTVyprodej.TabIndex = 361
        Me.DTVyprodej.Value = New Date(2014, 10, 24, 0, 0, 0, 0)
        '
        'chkVyprodej
        '
        Me.chkVyprodej.AccessibleName = "Editors"
        Appearance385.TextHAlignAsString = "Right"
        Appearance385.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacterWithLineLimit
        Appearance385.TextVAlignAsString = "Middle"
        Me.chkVyprodej.Appearance = Appearance385
        Me.chkVyprodej.AutoTranslate = True
        Me.chkVyprodej.BackColor = System.Drawing.Color.Transparent
        Me.chkVyprodej.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkVyprodej.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVyprodej.Location = New System.Drawing.Point(471, 135)
        Me.chkVyprodej.Name = "chkVyprodej"
        Me.chkVyprodej.Size = New System.Drawing.Size(110, 20)
        Me.chkVyprodej.TabIndex = 360
        Me.chkVyprodej.Tag = ""
        Me.chkVyprodej.Text = "Výprodej od"
        '
        'ILabel3
        '
        Appearance54321.ForeColor = System.Drawing.Color.Black
        Appearance54321.TextHAlignAsString = "Right"
        Appearance54321.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacterWithLineLimit
        Appearance54321.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance54321
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel3.ForeColor = System.Drawing.Color.Gray
        Me.ILabel3.Location = New System.Drawing.Point(678, 157)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(144, 19)
        Me.ILabel3.TabIndex = 359
        Me.ILabel3.Tag = ""
        Me.ILabel3.Text = "Označení kvality:"
        '
        'txtProductQuality
        '
        Me.txtProductQuality.AccessibleDescription = "Editors"
        Me.txtProductQuality.AccessibleName = "Editors"
        Appearance53.BackColor = System.Drawing.Color.White
        Appearance53.BackColor2 = System.Drawing.Color.White
        Me.txtProductQuality.Appearance = Appearance53
        Me.txtProductQuality.AutoSize = False
        Me.txtProductQuality.AutoTranslate = True
        Me.txtProductQuality.BackColor = System.Drawing.Color.White
        Me.txtProductQuality.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtProductQuality.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtProductQuality.Location = New System.Drawing.Point(828, 157)
        Me.txtProductQuality.MaximumSize = New System.Drawing.Size(470, 0)
        Me.txtProductQuality.MaxLength = 3
        Me.txtProductQuality.Name = "txtProductQuality"
        Me.txtProductQuality.Size = New System.Drawing.Size(48, 20)
        Me.txtProductQuality.TabIndex = 358
        Me.txtProductQuality.Text = "AAA"
        Me.txtProductQuality.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblManager
        '
        Appearance547.BackColor = System.Drawing.Color.Transparent
        Appearance547.FontData.BoldAsString = "False"
        Appearance547.ForeColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(50, Byte), Integer))
        Appearance547.TextHAlignAsString = "Left"
        Appearance547.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance547.TextVAlignAsString = "Middle"
        Me.lblManager.Appearance = Appearance547
        Me.lblManager.AutoTranslate = True
        Me.lblManager.Location = New System.Drawing.Point(378, 164)
        Me.lblManager.Name = "lblManager"
        Me.lblManager.Size = New System.Drawing.Size(343, 19)
        Me.lblManager.TabIndex = 357
        Me.lblManager.Text = "Zarazeni ve strukture skladu"
        '
        'ILabel2
        '
        Appearance161.ForeColor = System.Drawing.Color.Black
        Appearance161.TextHAlignAsString = "Right"
        Appearance161.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacterWithLineLimit
        Appearance161.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance161
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel2.ForeColor = System.Drawing.Color.Gray
        Me.ILabel2.Location = New System.Drawing.Point(266, 164)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(110, 19)
        Me.ILabel2.TabIndex = 356
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Manažer karty:"
        '
        'DTNovinkaDo
        '
        Me.DTNovinkaDo.DateTime = New Date(2014, 10, 24, 0, 0, 0, 0)
        Me.DTNovinkaDo.Location = New System.Drawing.Point(378, 135)
        Me.DTNovinkaDo.Name = "DTNovinkaDo"
        Me.DTNovinkaDo.Size = New System.Drawing.Size(90, 21)
        Me.DTNovinkaDo.TabIndex = 355
        Me.DTNovinkaDo.Value = New Date(2014, 10, 24, 0, 0, 0, 0)
        '
        'chkNovinka
        '
        Me.chkNovinka.AccessibleName = "Editors"
        Appearance5374.TextHAlignAsString = "Right"
        Appearance5374.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacterWithLineLimit
        Appearance5374.TextVAlignAsString = "Middle"
        Me.chkNovinka.Appearance = Appearance5374
        Me.chkNovinka.AutoTranslate = True
        Me.chkNovinka.BackColor = System.Drawing.Color.Transparent
        Me.chkNovinka.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkNovinka.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkNovinka.Location = New System.Drawing.Point(266, 136)
        Me.chkNovinka.Name = "chkNovinka"
        Me.chkNovinka.Size = New System.Drawing.Size(110, 20)
        Me.chkNovinka.TabIndex = 354
        Me.chkNovinka.Tag = ""
        Me.chkNovinka.Text = "Novinka do"
        '
        'MenuSplitterV1
        '
        Me.MenuSplitterV1.BackColor = System.Drawing.Color.Transparent
        Me.MenuSplitterV1.Dock = System.Windows.Forms.DockStyle.Left
        Me.MenuSplitterV1.Location = New System.Drawing.Point(250, 0)
        Me.MenuSplitterV1.Name = "MenuSplitterV1"
        Me.MenuSplitterV1.PaddingBottom = 0
        Me.MenuSplitterV1.PaddingTop = 0
        Me.MenuSplitterV1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterV1.PanelColor2 = System.Drawing.Color.Silver
        Me.MenuSplitterV1.Size = New System.Drawing.Size(2, 208)
        Me.MenuSplitterV1.TabIndex = 353
        '
        'AX_Obrazky1
        '
        Me.AX_Obrazky1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AX_Obrazky1.Dock = System.Windows.Forms.DockStyle.Left
        Me.AX_Obrazky1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Obrazky1.Name = "AX_Obrazky1"
        Me.AX_Obrazky1.Size = New System.Drawing.Size(250, 208)
        Me.AX_Obrazky1.TabIndex = 1
        Me.AX_Obrazky1.Tag = 0
        '
        'txtIdentifC
        '
        Me.txtIdentifC.AccessibleDescription = "Editors"
        Me.txtIdentifC.AccessibleName = "Editors"
        Appearance39.BackColor = System.Drawing.Color.White
        Appearance39.BackColor2 = System.Drawing.Color.White
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.TextHAlignAsString = "Center"
        Me.txtIdentifC.Appearance = Appearance39
        Me.txtIdentifC.AutoSize = False
        Me.txtIdentifC.AutoTranslate = True
        Me.txtIdentifC.BackColor = System.Drawing.Color.White
        Me.txtIdentifC.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtIdentifC.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtIdentifC.Location = New System.Drawing.Point(969, 135)
        Me.txtIdentifC.MaximumSize = New System.Drawing.Size(470, 0)
        Me.txtIdentifC.MaxLength = 3
        Me.txtIdentifC.Name = "txtIdentifC"
        Me.txtIdentifC.Size = New System.Drawing.Size(65, 20)
        Me.txtIdentifC.TabIndex = 350
        Me.txtIdentifC.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtIdentifB
        '
        Me.txtIdentifB.AccessibleDescription = "Editors"
        Me.txtIdentifB.AccessibleName = "Editors"
        Appearance162.BackColor = System.Drawing.Color.White
        Appearance162.BackColor2 = System.Drawing.Color.White
        Appearance162.FontData.BoldAsString = "True"
        Appearance162.TextHAlignAsString = "Center"
        Me.txtIdentifB.Appearance = Appearance162
        Me.txtIdentifB.AutoSize = False
        Me.txtIdentifB.AutoTranslate = True
        Me.txtIdentifB.BackColor = System.Drawing.Color.White
        Me.txtIdentifB.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtIdentifB.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtIdentifB.Location = New System.Drawing.Point(899, 135)
        Me.txtIdentifB.MaximumSize = New System.Drawing.Size(470, 0)
        Me.txtIdentifB.MaxLength = 3
        Me.txtIdentifB.Name = "txtIdentifB"
        Me.txtIdentifB.Size = New System.Drawing.Size(65, 20)
        Me.txtIdentifB.TabIndex = 349
        Me.txtIdentifB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel11
        '
        Appearance163.ForeColor = System.Drawing.Color.Black
        Appearance163.TextHAlignAsString = "Right"
        Appearance163.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacterWithLineLimit
        Appearance163.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance163
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel11.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel11.Location = New System.Drawing.Point(678, 136)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(144, 19)
        Me.UltraLabel11.TabIndex = 348
        Me.UltraLabel11.Tag = ""
        Me.UltraLabel11.Text = "Identifikátor:"
        '
        'txtIdentifA
        '
        Me.txtIdentifA.AccessibleDescription = "Editors"
        Me.txtIdentifA.AccessibleName = "Editors"
        Appearance164.BackColor = System.Drawing.Color.White
        Appearance164.BackColor2 = System.Drawing.Color.White
        Appearance164.FontData.BoldAsString = "True"
        Appearance164.TextHAlignAsString = "Center"
        Me.txtIdentifA.Appearance = Appearance164
        Me.txtIdentifA.AutoSize = False
        Me.txtIdentifA.AutoTranslate = True
        Me.txtIdentifA.BackColor = System.Drawing.Color.White
        Me.txtIdentifA.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtIdentifA.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtIdentifA.Location = New System.Drawing.Point(828, 135)
        Me.txtIdentifA.MaximumSize = New System.Drawing.Size(470, 0)
        Me.txtIdentifA.MaxLength = 3
        Me.txtIdentifA.Name = "txtIdentifA"
        Me.txtIdentifA.Size = New System.Drawing.Size(65, 20)
        Me.txtIdentifA.TabIndex = 347
        Me.txtIdentifA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel15
        '
        Appearance539.ForeColor = System.Drawing.Color.Black
        Appearance539.TextHAlignAsString = "Right"
        Appearance539.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacterWithLineLimit
        Appearance539.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance539
        Me.UltraLabel15.AutoTranslate = True
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel15.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel15.Location = New System.Drawing.Point(678, 113)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(144, 19)
        Me.UltraLabel15.TabIndex = 346
        Me.UltraLabel15.Tag = ""
        Me.UltraLabel15.Text = "OE číslo:"
        '
        'txtOECislo
        '
        Me.txtOECislo.AccessibleDescription = "Editors"
        Me.txtOECislo.AccessibleName = "Editors"
        Appearance5321.BackColor = System.Drawing.Color.White
        Appearance5321.BackColor2 = System.Drawing.Color.White
        Me.txtOECislo.Appearance = Appearance5321
        Me.txtOECislo.AutoSize = False
        Me.txtOECislo.AutoTranslate = True
        Me.txtOECislo.BackColor = System.Drawing.Color.White
        Me.txtOECislo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtOECislo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtOECislo.Location = New System.Drawing.Point(828, 113)
        Me.txtOECislo.MaximumSize = New System.Drawing.Size(470, 0)
    End Sub

End Class
