Partial Class Karta_Sidlo
    Inherits Ixleza.Controls.NForm

    'Poznámka: následující procedura je vyžadována Návrhářem skladeb pro systémové kontroly
    'Musí být upravována pomocí Návrháře skladeb pro systémové kontroly.
    'Nepoužívejte k úpravě editor Kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance203 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2500 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2508 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'UltraLabel12
        '
        Appearance122.TextHAlignAsString = "Right"
        Appearance122.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance122
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel12.Location = New System.Drawing.Point(104, 367)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel12.Size = New System.Drawing.Size(123, 19)
        Me.UltraLabel12.TabIndex = 244
        Me.UltraLabel12.Tag = ""
        Me.UltraLabel12.Text = "Skupina objednávek:"
        '
        'TxtDodZkratka
        '
        Appearance99.BorderColor = System.Drawing.Color.Silver
        Appearance99.TextHAlignAsString = "Center"
        Me.TxtDodZkratka.Appearance = Appearance99
        Me.TxtDodZkratka.AutoTranslate = True
        Me.TxtDodZkratka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDodZkratka.Location = New System.Drawing.Point(233, 408)
        Me.TxtDodZkratka.MaxLength = 10
        Me.TxtDodZkratka.Name = "TxtDodZkratka"
        Me.TxtDodZkratka.Size = New System.Drawing.Size(137, 19)
        Me.TxtDodZkratka.TabIndex = 357
        Me.TxtDodZkratka.TabStop = False
        '
        'btnInternetAccess
        '
        Appearance105.BackColor = System.Drawing.Color.LightGray
        Appearance105.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance105.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance105.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance105.BorderColor = System.Drawing.Color.DarkGray
        Appearance105.FontData.BoldAsString = "False"
        Appearance105.Image = My.Resources.Resources.Internet_Settings
        Appearance105.TextHAlignAsString = "Center"
        Appearance105.TextVAlignAsString = "Middle"
        Me.btnInternetAccess.Appearance = Appearance105
        Me.btnInternetAccess.AutoTranslate = True
        Me.btnInternetAccess.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnInternetAccess.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.btnInternetAccess.Checked = False
        Appearance139.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance139.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance139.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance139.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance139.ForeColor = System.Drawing.Color.White
        Me.btnInternetAccess.HotTrackAppearance = Appearance139
        Me.btnInternetAccess.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnInternetAccess.Location = New System.Drawing.Point(662, 290)
        Me.btnInternetAccess.Name = "btnInternetAccess"
        Me.btnInternetAccess.Size = New System.Drawing.Size(137, 29)
        Me.btnInternetAccess.TabIndex = 410
        Me.btnInternetAccess.Text = "Přístup přes internet"
        Me.btnInternetAccess.UseAppStyling = False
        Me.btnInternetAccess.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnInternetAccess.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnBonus
        '
        Appearance95.BackColor = System.Drawing.Color.LightGray
        Appearance95.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance95.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance95.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance95.BorderColor = System.Drawing.Color.DarkGray
        Appearance95.FontData.BoldAsString = "False"
        Appearance95.Image = My.Resources.Resources.Magnet
        Appearance95.TextHAlignAsString = "Center"
        Appearance95.TextVAlignAsString = "Middle"
        Me.btnBonus.Appearance = Appearance95
        Me.btnBonus.AutoTranslate = True
        Me.btnBonus.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnBonus.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.btnBonus.Checked = False
        Appearance129.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance129.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance129.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance129.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance129.ForeColor = System.Drawing.Color.White
        Me.btnBonus.HotTrackAppearance = Appearance129
        Me.btnBonus.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnBonus.Location = New System.Drawing.Point(519, 290)
        Me.btnBonus.Name = "btnBonus"
        Me.btnBonus.Size = New System.Drawing.Size(137, 29)
        Me.btnBonus.TabIndex = 7
        Me.btnBonus.Text = "Bonusový program"
        Me.btnBonus.UseAppStyling = False
        Me.btnBonus.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnBonus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboSkupinaObjednavek
        '
        Appearance68.BorderColor = System.Drawing.Color.Silver
        Me.cboSkupinaObjednavek.Appearance = Appearance68
        Me.cboSkupinaObjednavek.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cboSkupinaObjednavek.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSkupinaObjednavek.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboSkupinaObjednavek.Location = New System.Drawing.Point(233, 367)
        Me.cboSkupinaObjednavek.MaxLength = 10
        Me.cboSkupinaObjednavek.Name = "cboSkupinaObjednavek"
        Me.cboSkupinaObjednavek.NullText = "(základní)"
        Appearance69.FontData.ItalicAsString = "False"
        Appearance69.ForeColor = System.Drawing.Color.DarkGray
        Me.cboSkupinaObjednavek.NullTextAppearance = Appearance69
        Me.cboSkupinaObjednavek.Size = New System.Drawing.Size(96, 19)
        Me.cboSkupinaObjednavek.TabIndex = 243
        Me.cboSkupinaObjednavek.TabStop = False
        '
        'chkJeKonkurence
        '
        Appearance84.FontData.BoldAsString = "True"
        Appearance84.ForeColor = System.Drawing.Color.Black
        Appearance84.TextVAlignAsString = "Middle"
        Me.chkJeKonkurence.Appearance = Appearance84
        Me.chkJeKonkurence.AutoTranslate = True
        Me.chkJeKonkurence.BackColor = System.Drawing.Color.Transparent
        Me.chkJeKonkurence.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkJeKonkurence.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkJeKonkurence.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.chkJeKonkurence.Location = New System.Drawing.Point(20, 443)
        Me.chkJeKonkurence.Name = "chkJeKonkurence"
        Me.chkJeKonkurence.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkJeKonkurence.Size = New System.Drawing.Size(186, 29)
        Me.chkJeKonkurence.TabIndex = 358
        Me.chkJeKonkurence.TabStop = False
        Me.chkJeKonkurence.Tag = ""
        Me.chkJeKonkurence.Text = "KONKURENCE"
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Panel6)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(958, 489)
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.AX_Kontakty_BankUcty1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(958, 489)
        InboxControlStyler1.SetStyleSettings(Me.Panel6, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel6.TabIndex = 316
        '
        'AX_Kontakty_BankUcty1
        '
        Me.AX_Kontakty_BankUcty1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Kontakty_BankUcty1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Kontakty_BankUcty1.Name = "AX_Kontakty_BankUcty1"
        Me.AX_Kontakty_BankUcty1.Size = New System.Drawing.Size(958, 489)
        Me.AX_Kontakty_BankUcty1.TabIndex = 310
        Me.AX_Kontakty_BankUcty1.Tag = 0
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.AX_Provozovny1)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(958, 489)
        '
        'AX_Provozovny1
        '
        Me.AX_Provozovny1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Provozovny1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Provozovny1.Name = "AX_Provozovny1"
        Me.AX_Provozovny1.Size = New System.Drawing.Size(958, 489)
        Me.AX_Provozovny1.TabIndex = 0
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.Synaptic_Kontakty_Osoby1)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(958, 489)
        '
        'Synaptic_Kontakty_Osoby1
        '
        Me.Synaptic_Kontakty_Osoby1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Kontakty_Osoby1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Kontakty_Osoby1.Name = "Synaptic_Kontakty_Osoby1"
        Me.Synaptic_Kontakty_Osoby1.Size = New System.Drawing.Size(958, 489)
        Me.Synaptic_Kontakty_Osoby1.TabIndex = 253
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Kontakty_Vystrahy2)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(958, 489)
        '
        'Kontakty_Vystrahy2
        '
        Me.Kontakty_Vystrahy2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Kontakty_Vystrahy2.Location = New System.Drawing.Point(0, 0)
        Me.Kontakty_Vystrahy2.Name = "Kontakty_Vystrahy2"
        Me.Kontakty_Vystrahy2.Size = New System.Drawing.Size(958, 489)
        Me.Kontakty_Vystrahy2.TabIndex = 0
        '
        'UltraTabPageControl14
        '
        Me.UltraTabPageControl14.Controls.Add(Me.Synaptic_Kontakty_Slozky1)
        Me.UltraTabPageControl14.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl14.Name = "UltraTabPageControl14"
        Me.UltraTabPageControl14.Size = New System.Drawing.Size(958, 489)
        '
        'Synaptic_Kontakty_Slozky1
        '
        Me.Synaptic_Kontakty_Slozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Kontakty_Slozky1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Kontakty_Slozky1.Name = "Synaptic_Kontakty_Slozky1"
        Me.Synaptic_Kontakty_Slozky1.SelectedFolder = -1
        Me.Synaptic_Kontakty_Slozky1.Size = New System.Drawing.Size(958, 489)
        Me.Synaptic_Kontakty_Slozky1.TabIndex = 344
        Me.Synaptic_Kontakty_Slozky1.View = Synaptic_Kontakty_Slozky.ViewMode.ShowCheckboxesToClassify
        Me.Synaptic_Kontakty_Slozky1.ViewArchivedNodes = False
        Me.Synaptic_Kontakty_Slozky1.ViewCount = False
        Me.Synaptic_Kontakty_Slozky1.ViewTools = True
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.AX_CRM1)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(958, 489)
        '
        'AX_CRM1
        '
        Me.AX_CRM1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_CRM1.IDPartner = -1
        Me.AX_CRM1.Location = New System.Drawing.Point(0, 0)
        Me.AX_CRM1.Name = "AX_CRM1"
        Me.AX_CRM1.Size = New System.Drawing.Size(958, 489)
        Me.AX_CRM1.TabIndex = 0
        '
        'UltraTabPageControl24
        '
        Me.UltraTabPageControl24.Controls.Add(Me.Synaptic_Automat_Polozky1)
        Me.UltraTabPageControl24.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl24.Name = "UltraTabPageControl24"
        Me.UltraTabPageControl24.Size = New System.Drawing.Size(958, 489)
        '
        'Synaptic_Automat_Polozky1
        '
        Me.Synaptic_Automat_Polozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Automat_Polozky1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Automat_Polozky1.Name = "Synaptic_Automat_Polozky1"
        Me.Synaptic_Automat_Polozky1.Size = New System.Drawing.Size(958, 489)
        Me.Synaptic_Automat_Polozky1.TabIndex = 0
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.Controls.Add(Me.FilesView1)
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(958, 489)
        '
        'FilesView1
        '
        Me.FilesView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FilesView1.IDDokument = -1
        Me.FilesView1.IDTypDokumentu = CType(-1, Core.IO.Files.Enums.AttachDocType)
        Me.FilesView1.Location = New System.Drawing.Point(0, 0)
        Me.FilesView1.Name = "FilesView1"
        Me.FilesView1.Size = New System.Drawing.Size(958, 489)
        Me.FilesView1.TabIndex = 1
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl7.Controls.Add(Me.TxtPoznamky1)
        Me.UltraTabPageControl7.Controls.Add(Me.TxtPoznamky2)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(958, 489)
        '
        'UltraLabel4
        '
        Appearance115.TextHAlignAsString = "Right"
        Appearance115.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance115
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel4.Location = New System.Drawing.Point(6, 131)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(133, 18)
        Me.UltraLabel4.TabIndex = 246
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Poznámka tisknutelná:"
        '
        'UltraLabel1
        '
        Appearance52.TextHAlignAsString = "Right"
        Appearance52.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance52
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 17)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(133, 18)
        Me.UltraLabel1.TabIndex = 245
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Poznámka:"
        '
        'TxtPoznamky1
        '
        Me.TxtPoznamky1.AcceptsReturn = True
        Me.TxtPoznamky1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPoznamky1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPoznamky1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPoznamky1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtPoznamky1.Location = New System.Drawing.Point(145, 17)
        Me.TxtPoznamky1.MaxLength = 500
        Me.TxtPoznamky1.Multiline = True
        Me.TxtPoznamky1.Name = "TxtPoznamky1"
        Me.TxtPoznamky1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPoznamky1.Size = New System.Drawing.Size(386, 108)
        InboxControlStyler1.SetStyleSettings(Me.TxtPoznamky1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.TxtPoznamky1.TabIndex = 197
        '
        'TxtPoznamky2
        '
        Me.TxtPoznamky2.AcceptsReturn = True
        Me.TxtPoznamky2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPoznamky2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPoznamky2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPoznamky2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtPoznamky2.Location = New System.Drawing.Point(145, 131)
        Me.TxtPoznamky2.MaxLength = 500
        Me.TxtPoznamky2.Multiline = True
        Me.TxtPoznamky2.Name = "TxtPoznamky2"
        Me.TxtPoznamky2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPoznamky2.Size = New System.Drawing.Size(386, 108)
        InboxControlStyler1.SetStyleSettings(Me.TxtPoznamky2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.TxtPoznamky2.TabIndex = 198
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.btnExportXmlFeed)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl1.Controls.Add(Me.btnExportCen)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(958, 489)
        '
        'btnExportXmlFeed
        '
        Appearance114.BackColor = System.Drawing.Color.LightGray
        Appearance114.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance114.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance114.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance114.BorderColor = System.Drawing.Color.DarkGray
        Appearance114.FontData.BoldAsString = "False"
        Appearance114.Image = My.Resources.Resources.Export_24
        Appearance114.TextHAlignAsString = "Center"
        Appearance114.TextVAlignAsString = "Middle"
        Me.btnExportXmlFeed.Appearance = Appearance114
        Me.btnExportXmlFeed.AutoTranslate = True
        Me.btnExportXmlFeed.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnExportXmlFeed.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.btnExportXmlFeed.Checked = False
        Appearance116.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance116.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance116.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance116.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance116.ForeColor = System.Drawing.Color.White
        Me.btnExportXmlFeed.HotTrackAppearance = Appearance116
        Me.btnExportXmlFeed.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnExportXmlFeed.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnExportXmlFeed.Location = New System.Drawing.Point(19, 64)
        Me.btnExportXmlFeed.Name = "btnExportXmlFeed"
        Me.btnExportXmlFeed.Size = New System.Drawing.Size(336, 38)
        Me.btnExportXmlFeed.TabIndex = 7
        Me.btnExportXmlFeed.Text = "Exportovat ceník a strom univerzálních dílů"
        Me.btnExportXmlFeed.UseAppStyling = False
        Me.btnExportXmlFeed.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnExportXmlFeed.UseMnemonic = False
        Me.btnExportXmlFeed.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.ImageViewPartner1)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(370, 18)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(336, 318)
        Me.UltraGroupBox2.TabIndex = 421
        Me.UltraGroupBox2.Text = "Obrazek partnera na Eshopu"
        '
        'ImageViewPartner1
        '
        Me.ImageViewPartner1.Location = New System.Drawing.Point(7, 20)
        Me.ImageViewPartner1.Name = "ImageViewPartner1"
        Me.ImageViewPartner1.Size = New System.Drawing.Size(323, 292)
        Me.ImageViewPartner1.TabIndex = 0
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.Panel14)
        Me.UltraGroupBox1.Controls.Add(Me.txtPredkontace)
        Me.UltraGroupBox1.Controls.Add(Me.chkUsePredkontace)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox1.Controls.Add(Me.txtExtID)
        Me.UltraGroupBox1.Controls.Add(Me.chkUseExtID)
        Me.UltraGroupBox1.Controls.Add(Me.btnPrevzitIco)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(19, 120)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(336, 215)
        Me.UltraGroupBox1.TabIndex = 420
        Me.UltraGroupBox1.Text = "Nastavení extID pro exporty do IS Pohoda"
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.DarkGray
        Me.Panel14.Location = New System.Drawing.Point(16, 130)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(305, 1)
        InboxControlStyler1.SetStyleSettings(Me.Panel14, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel14.TabIndex = 427
        '
        'txtPredkontace
        '
        Appearance118.BorderColor = System.Drawing.Color.Silver
        Appearance118.TextHAlignAsString = "Center"
        Me.txtPredkontace.Appearance = Appearance118
        Me.txtPredkontace.AutoTranslate = True
        Me.txtPredkontace.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPredkontace.Location = New System.Drawing.Point(86, 173)
        Me.txtPredkontace.MaxLength = 50
        Me.txtPredkontace.Name = "txtPredkontace"
        Me.txtPredkontace.Size = New System.Drawing.Size(226, 19)
        Me.txtPredkontace.TabIndex = 426
        Me.txtPredkontace.TabStop = False
        '
        'chkUsePredkontace
        '
        Me.chkUsePredkontace.Location = New System.Drawing.Point(16, 144)
        Me.chkUsePredkontace.Name = "chkUsePredkontace"
        Me.chkUsePredkontace.Size = New System.Drawing.Size(234, 20)
        Me.chkUsePredkontace.TabIndex = 425
        Me.chkUsePredkontace.Text = "Použít předkontaci pro exporty"
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Location = New System.Drawing.Point(11, 176)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(87, 23)
        Me.UltraLabel6.TabIndex = 424
        Me.UltraLabel6.Text = "Předkontace :"
        '
        'txtExtID
        '
        Appearance203.BorderColor = System.Drawing.Color.Silver
        Appearance203.TextHAlignAsString = "Center"
        Me.txtExtID.Appearance = Appearance203
        Me.txtExtID.AutoTranslate = True
        Me.txtExtID.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtExtID.Location = New System.Drawing.Point(86, 57)
        Me.txtExtID.MaxLength = 50
        Me.txtExtID.Name = "txtExtID"
        Me.txtExtID.Size = New System.Drawing.Size(226, 19)
        Me.txtExtID.TabIndex = 423
        Me.txtExtID.TabStop = False
        '
        'chkUseExtID
        '
        Me.chkUseExtID.Location = New System.Drawing.Point(16, 28)
        Me.chkUseExtID.Name = "chkUseExtID"
        Me.chkUseExtID.Size = New System.Drawing.Size(164, 20)
        Me.chkUseExtID.TabIndex = 422
        Me.chkUseExtID.Text = "Použít extID pro exporty"
        '
        'btnPrevzitIco
        '
        Appearance119.BackColor = System.Drawing.Color.LightGray
        Appearance119.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance119.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance119.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance119.BorderColor = System.Drawing.Color.DarkGray
        Appearance119.FontData.BoldAsString = "False"
        Appearance119.TextHAlignAsString = "Center"
        Appearance119.TextVAlignAsString = "Middle"
        Me.btnPrevzitIco.Appearance = Appearance119
        Me.btnPrevzitIco.AutoTranslate = True
        Me.btnPrevzitIco.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnPrevzitIco.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.btnPrevzitIco.Checked = False
        Appearance120.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance120.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance120.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance120.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance120.ForeColor = System.Drawing.Color.White
        Me.btnPrevzitIco.HotTrackAppearance = Appearance120
        Me.btnPrevzitIco.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnPrevzitIco.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnPrevzitIco.Location = New System.Drawing.Point(167, 87)
        Me.btnPrevzitIco.Name = "btnPrevzitIco"
        Me.btnPrevzitIco.Size = New System.Drawing.Size(145, 29)
        Me.btnPrevzitIco.TabIndex = 421
        Me.btnPrevzitIco.Text = "Převzít IČO partnera"
        Me.btnPrevzitIco.UseAppStyling = False
        Me.btnPrevzitIco.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnPrevzitIco.UseMnemonic = False
        Me.btnPrevzitIco.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Location = New System.Drawing.Point(46, 60)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(43, 23)
        Me.UltraLabel5.TabIndex = 0
        Me.UltraLabel5.Text = "ExtID :"
        '
        'btnExportCen
        '
        Appearance50.BackColor = System.Drawing.Color.LightGray
        Appearance50.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance50.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance50.BorderColor = System.Drawing.Color.DarkGray
        Appearance50.FontData.BoldAsString = "False"
        Appearance50.Image = My.Resources.Resources.Export_24__2_
        Appearance50.TextHAlignAsString = "Center"
        Appearance50.TextVAlignAsString = "Middle"
        Me.btnExportCen.Appearance = Appearance50
        Me.btnExportCen.AutoTranslate = True
        Me.btnExportCen.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnExportCen.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.btnExportCen.Checked = False
        Appearance80.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance80.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance80.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance80.ForeColor = System.Drawing.Color.White
        Me.btnExportCen.HotTrackAppearance = Appearance80
        Me.btnExportCen.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnExportCen.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnExportCen.Location = New System.Drawing.Point(19, 18)
        Me.btnExportCen.Name = "btnExportCen"
        Me.btnExportCen.Size = New System.Drawing.Size(336, 38)
        Me.btnExportCen.TabIndex = 419
        Me.btnExportCen.Text = "Exportovat ceník zákazníka"
        Me.btnExportCen.UseAppStyling = False
        Me.btnExportCen.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnExportCen.UseMnemonic = False
        Me.btnExportCen.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.CtlDealerList1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(958, 489)
        '
        'CtlDealerList1
        '
        Me.CtlDealerList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlDealerList1.Location = New System.Drawing.Point(0, 0)
        Me.CtlDealerList1.Name = "CtlDealerList1"
        Me.CtlDealerList1.Size = New System.Drawing.Size(958, 489)
        Me.CtlDealerList1.TabIndex = 0
        '
        'pnMain
        '
        Me.pnMain.BackColor = System.Drawing.Color.Silver
        Me.pnMain.Location = New System.Drawing.Point(21, 369)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.Size = New System.Drawing.Size(881, 1)
        InboxControlStyler1.SetStyleSettings(Me.pnMain, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.pnMain.TabIndex = 357
        '
        'pnBack
        '
        Me.pnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pnBack.Controls.Add(Me.tbMain)
        Me.pnBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnBack.Location = New System.Drawing.Point(0, 81)
        Me.pnBack.Name = "pnBack"
        Me.pnBack.Padding = New System.Windows.Forms.Padding(5)
        Me.pnBack.Size = New System.Drawing.Size(970, 534)
        InboxControlStyler1.SetStyleSettings(Me.pnBack, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.pnBack.TabIndex = 1
        '
        'tbMain
        '
        Me.tbMain.AccessibleName = ""
        Appearance64.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance64.BackColor2 = System.Drawing.Color.White
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.CylinderHorizontal
        Appearance64.BorderColor = System.Drawing.Color.DarkGray
        Appearance64.FontData.BoldAsString = "True"
        Appearance64.FontData.Name = "Tahoma"
        Me.tbMain.ActiveTabAppearance = Appearance64
        Appearance2500.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Appearance2500.BorderColor = System.Drawing.Color.Silver
        Me.tbMain.Appearance = Appearance2500
        Me.tbMain.AutoTranslate = True
        Appearance2508.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Appearance2508.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance2508.BorderColor = System.Drawing.Color.DarkGray
        Me.tbMain.ClientAreaAppearance = Appearance2508
        Me.tbMain.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbMain.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl6)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl5)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl8)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl24)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl10)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl11)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl13)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl14)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl4)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl7)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl1)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl2)
        Me.tbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbMain.Location = New System.Drawing.Point(5, 5)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbMain.Size = New System.Drawing.Size(960, 524)
        Me.tbMain.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbMain.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbMain.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2010WordPad
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Appearance1.BorderColor = System.Drawing.Color.Transparent
        Me.tbMain.TabHeaderAreaAppearance = Appearance1
        Me.tbMain.TabIndex = 0
        Me.tbMain.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab12.Key = "Obecne"
        UltraTab12.TabPage = Me.UltraTabPageControl6
        UltraTab12.Text = "Obecné"
        UltraTab11.Key = "Obchodni"
        UltraTab11.TabPage = Me.UltraTabPageControl8
        UltraTab11.Text = "Obchodní"
        UltraTab9.Key = "Provozovny"
        UltraTab9.TabPage = Me.UltraTabPageControl5
        UltraTab9.Text = "Provozovny"
        UltraTab7.Key = "Osoby"
        UltraTab7.TabPage = Me.UltraTabPageControl10
        UltraTab7.Text = "Osoby"
        UltraTab6.Key = "Vystrahy"
        UltraTab6.TabPage = Me.UltraTabPageControl4
        UltraTab6.Text = "Výstrahy"
        UltraTab2.Key = "Zarazeni"
        UltraTab2.TabPage = Me.UltraTabPageControl14
        UltraTab2.Text = "CRM (zařazení)"
        UltraTab8.Key = "CRM"
        UltraTab8.TabPage = Me.UltraTabPageControl11
        UltraTab8.Text = "CRM (aktivity)"
        UltraTab5.Key = "Automat"
        UltraTab5.TabPage = Me.UltraTabPageControl24
        UltraTab5.Text = "Automatické položky"
        UltraTab4.Key = "Dokumenty"
        UltraTab4.TabPage = Me.UltraTabPageControl13
        UltraTab4.Text = "Dokumenty"
        UltraTab3.TabPage = Me.UltraTabPageControl7
        UltraTab3.Text = "Poznámky"
        UltraTab10.Key = "tools"
        UltraTab10.TabPage = Me.UltraTabPageControl1
        UltraTab10.Text = "Nástroje"
        UltraTab1.Key = "Customers"
        UltraTab1.TabPage = Me.UltraTabPageControl2
        UltraTab1.Text = "Zákazníci"
        Me.tbMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab12, UltraTab11, UltraTab9, UltraTab7, UltraTab6, UltraTab2, UltraTab8, UltraTab5, UltraTab4, UltraTab3, UltraTab10, UltraTab1})
        Me.tbMain.TabStop = False
        Me.tbMain.UseAppStyling = False
        Me.tbMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbMain.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(958, 489)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'btnKarta
        '
        Appearance14.BorderColor = System.Drawing.Color.Transparent
        Appearance14.FontData.BoldAsString = "False"
        Appearance14.FontData.SizeInPoints = 10.0!
        Appearance14.ForeColor = System.Drawing.Color.White
        Appearance14.Image = My.Resources.Resources.Reports_Pie_Chart_Information
        Me.btnKarta.Appearance = Appearance14
        Me.btnKarta.AutoSize = True
        Me.btnKarta.AutoTranslate = True
        Me.btnKarta.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnKarta.Dock = System.Windows.Forms.DockStyle.Right
    End Sub

End Class
