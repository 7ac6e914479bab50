Partial Class Karta_Sidlo
    Inherits Ixleza.Controls.NForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'AX_Kontakty_Telefony1
        '
        Me.AX_Kontakty_Telefony1.Tag = 0
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Silver
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel10.Location = New System.Drawing.Point(0, 279)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(958, 1)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel10, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel10.TabIndex = 354
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.White
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel11.Location = New System.Drawing.Point(0, 280)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(958, 1)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel11, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel11.TabIndex = 353
        '
        'UltraLabel9
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance2
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel9.Location = New System.Drawing.Point(1, 211)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel9.Size = New System.Drawing.Size(98, 16)
        Me.UltraLabel9.TabIndex = 350
        Me.UltraLabel9.Tag = "<LS:772#>"
        Me.UltraLabel9.Text = "IČ DPH :"
        '
        'TxtZaraditJako
        '
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.TxtZaraditJako.Appearance = Appearance10
        Me.TxtZaraditJako.AutoTranslate = True
        Me.TxtZaraditJako.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtZaraditJako.Location = New System.Drawing.Point(106, 8)
        Me.TxtZaraditJako.MaxLength = 50
        Me.TxtZaraditJako.Name = "TxtZaraditJako"
        Me.TxtZaraditJako.Size = New System.Drawing.Size(188, 19)
        Me.TxtZaraditJako.TabIndex = 0
        '
        'Label4
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance9
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(50, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(54, 18)
        Me.Label4.TabIndex = 244
        Me.Label4.Tag = "<LS:742#>"
        Me.Label4.Text = "Zkratka :"
        '
        'txtDic_2
        '
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.txtDic_2.Appearance = Appearance12
        Me.txtDic_2.AutoTranslate = True
        Me.txtDic_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtDic_2.Location = New System.Drawing.Point(105, 209)
        Me.txtDic_2.MaxLength = 15
        Me.txtDic_2.Name = "txtDic_2"
        Me.txtDic_2.Size = New System.Drawing.Size(204, 19)
        Me.txtDic_2.TabIndex = 12
        '
        'Label2
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance13
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(96, 17)
        Me.Label2.TabIndex = 140
        Me.Label2.Tag = "<LS:761#>"
        Me.Label2.Text = "Ulice :"
        '
        'cboMena
        '
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.cboMena.Appearance = Appearance15
        Me.cboMena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboMena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboMena.Location = New System.Drawing.Point(481, 140)
        Me.cboMena.Name = "cboMena"
        Me.cboMena.Size = New System.Drawing.Size(73, 19)
        Me.cboMena.TabIndex = 7
        Me.cboMena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'OptPlatceDPH_Je
        '
        Me.OptPlatceDPH_Je.AutoTranslate = True
        Me.OptPlatceDPH_Je.BackColor = System.Drawing.Color.Transparent
        Me.OptPlatceDPH_Je.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptPlatceDPH_Je.Location = New System.Drawing.Point(106, 161)
        Me.OptPlatceDPH_Je.Name = "OptPlatceDPH_Je"
        Me.OptPlatceDPH_Je.Size = New System.Drawing.Size(90, 22)
        Me.InboxControlStyler1.SetStyleSettings(Me.OptPlatceDPH_Je, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.OptPlatceDPH_Je.TabIndex = 8
        Me.OptPlatceDPH_Je.Tag = "<LS:767#>"
        Me.OptPlatceDPH_Je.Text = "Plátce DPH"
        Me.OptPlatceDPH_Je.UseVisualStyleBackColor = False
        '
        'TxtKraj
        '
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.TxtKraj.Appearance = Appearance6
        Me.TxtKraj.AutoTranslate = True
        Me.TxtKraj.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance20.TextHAlignAsString = "Center"
        EditorButton1.Appearance = Appearance20
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        EditorButton1.Key = "Get"
        EditorButton1.Text = "..."
        EditorButton1.Width = 20
        Me.TxtKraj.ButtonsRight.Add(EditorButton1)
        Me.TxtKraj.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtKraj.Location = New System.Drawing.Point(106, 118)
        Me.TxtKraj.MaxLength = 30
        Me.TxtKraj.Name = "TxtKraj"
        Me.TxtKraj.Size = New System.Drawing.Size(448, 19)
        Me.TxtKraj.TabIndex = 4
        Me.TxtKraj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label5
        '
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance21
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(315, 188)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(35, 17)
        Me.Label5.TabIndex = 217
        Me.Label5.Tag = "<LS:770#>"
        Me.Label5.Text = "IČ :"
        '
        'UltraLabel8
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance22
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.Location = New System.Drawing.Point(367, 140)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(108, 19)
        Me.UltraLabel8.TabIndex = 6
        Me.UltraLabel8.Tag = "<LS:766#>"
        Me.UltraLabel8.Text = "Obchodní měna:"
        '
        'TxtIco
        '
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.TxtIco.Appearance = Appearance23
        Me.TxtIco.AutoTranslate = True
        Me.TxtIco.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance24.Image = My.Resources.Resources.Go_16
        Appearance24.TextHAlignAsString = "Center"
        Appearance24.TextVAlignAsString = "Middle"
        EditorButton2.Appearance = Appearance24
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        EditorButton2.Key = "Get"
        EditorButton2.Text = "ARES"
        Me.TxtIco.ButtonsRight.Add(EditorButton2)
        Me.TxtIco.Location = New System.Drawing.Point(352, 188)
        Me.TxtIco.MaxLength = 20
        Me.TxtIco.Name = "TxtIco"
        Me.TxtIco.Size = New System.Drawing.Size(202, 19)
        Me.TxtIco.TabIndex = 11
        Me.TxtIco.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtStat
        '
        Appearance26.BackColor = System.Drawing.Color.White
        Appearance26.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance26.BackColorDisabled = System.Drawing.Color.White
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.TxtStat.Appearance = Appearance26
        Me.TxtStat.AutoTranslate = True
        Me.TxtStat.BackColor = System.Drawing.Color.White
        Me.TxtStat.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance27.TextHAlignAsString = "Center"
        EditorButton3.Appearance = Appearance27
        EditorButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        EditorButton3.Key = "Get"
        EditorButton3.Text = "..."
        EditorButton3.Width = 20
        Me.TxtStat.ButtonsRight.Add(EditorButton3)
        Me.TxtStat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtStat.Location = New System.Drawing.Point(106, 140)
        Me.TxtStat.MaxLength = 255
        Me.TxtStat.Name = "TxtStat"
        Me.TxtStat.ReadOnly = True
        Me.TxtStat.Size = New System.Drawing.Size(255, 19)
        Me.TxtStat.TabIndex = 5
        Me.TxtStat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'OptPlatceDPH_Neni
        '
        Me.OptPlatceDPH_Neni.AutoTranslate = True
        Me.OptPlatceDPH_Neni.BackColor = System.Drawing.Color.Transparent
        Me.OptPlatceDPH_Neni.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptPlatceDPH_Neni.Location = New System.Drawing.Point(197, 161)
        Me.OptPlatceDPH_Neni.Name = "OptPlatceDPH_Neni"
        Me.OptPlatceDPH_Neni.Size = New System.Drawing.Size(114, 22)
        Me.InboxControlStyler1.SetStyleSettings(Me.OptPlatceDPH_Neni, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.OptPlatceDPH_Neni.TabIndex = 9
        Me.OptPlatceDPH_Neni.Tag = "<LS:768#>"
        Me.OptPlatceDPH_Neni.Text = "Neplátce DPH"
        Me.OptPlatceDPH_Neni.UseVisualStyleBackColor = False
        '
        'TxtPsc
        '
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Me.TxtPsc.Appearance = Appearance28
        Me.TxtPsc.AutoTranslate = True
        Me.TxtPsc.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance30.TextHAlignAsString = "Center"
        EditorButton4.Appearance = Appearance30
        EditorButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        EditorButton4.Key = "Get"
        EditorButton4.Text = "..."
        EditorButton4.Width = 20
        Me.TxtPsc.ButtonsRight.Add(EditorButton4)
        Me.TxtPsc.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtPsc.Location = New System.Drawing.Point(106, 52)
        Me.TxtPsc.MaxLength = 15
        Me.TxtPsc.Name = "TxtPsc"
        Me.TxtPsc.Size = New System.Drawing.Size(80, 19)
        Me.TxtPsc.TabIndex = 2
        Me.TxtPsc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSpisovaZnacka
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.txtSpisovaZnacka.Appearance = Appearance3
        Me.txtSpisovaZnacka.AutoTranslate = True
        Me.txtSpisovaZnacka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtSpisovaZnacka.Location = New System.Drawing.Point(105, 230)
        Me.txtSpisovaZnacka.MaxLength = 50
        Me.txtSpisovaZnacka.Name = "txtSpisovaZnacka"
        Me.txtSpisovaZnacka.Size = New System.Drawing.Size(204, 19)
        Me.txtSpisovaZnacka.TabIndex = 13
        '
        'TxtMesto
        '
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.TxtMesto.Appearance = Appearance4
        Me.TxtMesto.AutoTranslate = True
        Me.TxtMesto.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance36.TextHAlignAsString = "Center"
        EditorButton5.Appearance = Appearance36
        EditorButton5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        EditorButton5.Key = "Get"
        EditorButton5.Text = "..."
        EditorButton5.Width = 20
        Me.TxtMesto.ButtonsRight.Add(EditorButton5)
        Me.TxtMesto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtMesto.Location = New System.Drawing.Point(106, 74)
        Me.TxtMesto.MaxLength = 80
        Me.TxtMesto.Name = "TxtMesto"
        Me.TxtMesto.Size = New System.Drawing.Size(448, 19)
        Me.TxtMesto.TabIndex = 3
        Me.TxtMesto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance37.TextHAlignAsString = "Right"
        Appearance37.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance37
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(7, 231)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel3.TabIndex = 345
        Me.UltraLabel3.Tag = "<LS:773#>"
        Me.UltraLabel3.Text = "Spisová značka :"
        '
        'TxtUlice
        '
        Me.TxtUlice.AcceptsReturn = True
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.TxtUlice.Appearance = Appearance5
        Me.TxtUlice.AutoTranslate = True
        Me.TxtUlice.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtUlice.Location = New System.Drawing.Point(106, 30)
        Me.TxtUlice.MaxLength = 100
        Me.TxtUlice.Name = "TxtUlice"
        Me.TxtUlice.Size = New System.Drawing.Size(448, 19)
        Me.TxtUlice.TabIndex = 1
        '
        'Label10
        '
        Appearance39.TextHAlignAsString = "Right"
        Appearance39.TextVAlignAsString = "Middle"
        Me.Label10.Appearance = Appearance39
        Me.Label10.AutoTranslate = True
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(8, 140)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(96, 18)
        Me.Label10.TabIndex = 137
        Me.Label10.Tag = "<LS:765#>"
        Me.Label10.Text = "Stát :"
        '
        'Label3
        '
        Appearance40.TextHAlignAsString = "Right"
        Appearance40.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance40
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(96, 18)
        Me.Label3.TabIndex = 139
        Me.Label3.Tag = "<LS:763#>"
        Me.Label3.Text = "Město :"
        '
        'Label1
        '
        Appearance41.TextHAlignAsString = "Right"
        Appearance41.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance41
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(5, 189)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(94, 16)
        Me.Label1.TabIndex = 218
        Me.Label1.Tag = "<LS:769#>"
        Me.Label1.Text = "DIČ :"
        '
        'Label8
        '
        Appearance42.TextHAlignAsString = "Right"
        Appearance42.TextVAlignAsString = "Middle"
        Me.Label8.Appearance = Appearance42
        Me.Label8.AutoTranslate = True
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(96, 18)
        Me.Label8.TabIndex = 138
        Me.Label8.Tag = "<LS:762#>"
        Me.Label8.Text = "PSČ :"
        '
        'Label12
        '
        Appearance43.TextHAlignAsString = "Right"
        Appearance43.TextVAlignAsString = "Middle"
        Me.Label12.Appearance = Appearance43
        Me.Label12.AutoTranslate = True
        Me.Label12.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(8, 117)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(96, 20)
        Me.Label12.TabIndex = 136
        Me.Label12.Tag = "<LS:764#>"
        Me.Label12.Text = "Kraj :"
        '
        'btnVlastnil
        '
        Appearance44.BackColor = System.Drawing.Color.LightGray
        Appearance44.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance44.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassLeft50
        Appearance44.BorderColor = System.Drawing.Color.DarkGray
        Appearance44.FontData.BoldAsString = "False"
        Appearance44.Image = My.Resources.Resources.Casual_Man_Red_Male1
        Appearance44.TextHAlignAsString = "Center"
        Appearance44.TextVAlignAsString = "Middle"
        Me.btnVlastnil.Appearance = Appearance44
        Me.btnVlastnil.AutoTranslate = True
        Me.btnVlastnil.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnVlastnil.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.btnVlastnil.Checked = False
        Appearance46.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance46.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance46.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance46.ForeColor = System.Drawing.Color.White
        Me.btnVlastnil.HotTrackAppearance = Appearance46
        Me.btnVlastnil.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnVlastnil.Location = New System.Drawing.Point(805, 290)
        Me.btnVlastnil.Name = "btnVlastnil"
        Me.btnVlastnil.Size = New System.Drawing.Size(137, 29)
        Me.btnVlastnil.TabIndex = 414
        Me.btnVlastnil.Text = "Vlastník karty"
        Me.btnVlastnil.UseAppStyling = False
        Me.btnVlastnil.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnVlastnil.UseMnemonic = False
        Me.btnVlastnil.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnNastDodavatel
        '
        Appearance48.BackColor = System.Drawing.Color.LightGray
        Appearance48.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance48.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassLeft50
        Appearance48.BorderColor = System.Drawing.Color.DarkGray
        Appearance48.FontData.BoldAsString = "False"
        Appearance48.Image = My.Resources.Resources.tools_16
        Appearance48.TextHAlignAsString = "Center"
        Appearance48.TextVAlignAsString = "Middle"
        Me.btnNastDodavatel.Appearance = Appearance48
        Me.btnNastDodavatel.AutoTranslate = True
        Me.btnNastDodavatel.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnNastDodavatel.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.btnNastDodavatel.Checked = False
        Appearance49.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance49.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance49.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance49.ForeColor = System.Drawing.Color.White
        Me.btnNastDodavatel.HotTrackAppearance = Appearance49
        Me.btnNastDodavatel.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnNastDodavatel.Location = New System.Drawing.Point(805, 403)
        Me.btnNastDodavatel.Name = "btnNastDodavatel"
        Me.btnNastDodavatel.Size = New System.Drawing.Size(137, 29)
        Me.btnNastDodavatel.TabIndex = 416
        Me.btnNastDodavatel.Text = "Nastavení & nástroje"
        Me.btnNastDodavatel.UseAppStyling = False
        Me.btnNastDodavatel.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnNastDodavatel.UseMnemonic = False
        Me.btnNastDodavatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkJeOdberatel
        '
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.ForeColor = System.Drawing.Color.Black
        Appearance16.TextVAlignAsString = "Middle"
        Me.ChkJeOdberatel.Appearance = Appearance16
        Me.ChkJeOdberatel.AutoTranslate = True
        Me.ChkJeOdberatel.BackColor = System.Drawing.Color.Transparent
        Me.ChkJeOdberatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkJeOdberatel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkJeOdberatel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ChkJeOdberatel.Location = New System.Drawing.Point(20, 287)
        Me.ChkJeOdberatel.Name = "ChkJeOdberatel"
        Me.ChkJeOdberatel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkJeOdberatel.Size = New System.Drawing.Size(154, 30)
        Me.ChkJeOdberatel.TabIndex = 231
        Me.ChkJeOdberatel.TabStop = False
        Me.ChkJeOdberatel.Tag = ""
        Me.ChkJeOdberatel.Text = "ODBĚRATEL"
        '
        'btnCeny
        '
        Appearance45.BackColor = System.Drawing.Color.LightGray
        Appearance45.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance45.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassLeft50
        Appearance45.BorderColor = System.Drawing.Color.DarkGray
        Appearance45.FontData.BoldAsString = "False"
        Appearance45.Image = My.Resources.Resources.price_16
        Appearance45.TextHAlignAsString = "Center"
        Appearance45.TextVAlignAsString = "Middle"
        Me.btnCeny.Appearance = Appearance45
        Me.btnCeny.AutoTranslate = True
        Me.btnCeny.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnCeny.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.btnCeny.Checked = False
        Appearance47.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance47.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance47.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance47.ForeColor = System.Drawing.Color.White
        Me.btnCeny.HotTrackAppearance = Appearance47
        Me.btnCeny.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnCeny.Location = New System.Drawing.Point(376, 290)
        Me.btnCeny.Name = "btnCeny"
        Me.btnCeny.Size = New System.Drawing.Size(137, 29)
        Me.btnCeny.TabIndex = 415
        Me.btnCeny.Text = "Ceny & slevy"
        Me.btnCeny.UseAppStyling = False
        Me.btnCeny.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnCeny.UseMnemonic = False
        Me.btnCeny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkJeDodavatel
        '
        Appearance50.FontData.BoldAsString = "True"
        Appearance50.ForeColor = System.Drawing.Color.Black
        Appearance50.TextVAlignAsString = "Middle"
        Me.ChkJeDodavatel.Appearance = Appearance50
        Me.ChkJeDodavatel.AutoTranslate = True
        Me.ChkJeDodavatel.BackColor = System.Drawing.Color.Transparent
        Me.ChkJeDodavatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkJeDodavatel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkJeDodavatel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ChkJeDodavatel.Location = New System.Drawing.Point(20, 401)
        Me.ChkJeDodavatel.Name = "ChkJeDodavatel"
        Me.ChkJeDodavatel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkJeDodavatel.Size = New System.Drawing.Size(148, 29)
        Me.ChkJeDodavatel.TabIndex = 230
        Me.ChkJeDodavatel.TabStop = False
        Me.ChkJeDodavatel.Tag = ""
        Me.ChkJeDodavatel.Text = "DODAVATEL"
        '
        'btnDoprava
        '
        Appearance17.BackColor = System.Drawing.Color.LightGray
        Appearance17.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance17.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassLeft50
        Appearance17.BorderColor = System.Drawing.Color.DarkGray
        Appearance17.FontData.BoldAsString = "False"
        Appearance17.Image = My.Resources.Resources.Software_Box_Vista_White_Move_Up
        Appearance17.TextHAlignAsString = "Center"
        Appearance17.TextVAlignAsString = "Middle"
        Me.btnDoprava.Appearance = Appearance17
        Me.btnDoprava.AutoTranslate = True
        Me.btnDoprava.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnDoprava.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.btnDoprava.Checked = False
        Appearance18.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance18.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance18.ForeColor = System.Drawing.Color.White
        Me.btnDoprava.HotTrackAppearance = Appearance18
        Me.btnDoprava.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnDoprava.Location = New System.Drawing.Point(519, 324)
        Me.btnDoprava.Name = "btnDoprava"
        Me.btnDoprava.Size = New System.Drawing.Size(137, 29)
        Me.btnDoprava.TabIndex = 414
        Me.btnDoprava.Text = "Doprava (trasa)"
        Me.btnDoprava.UseAppStyling = False
        Me.btnDoprava.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnDoprava.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblDodZkratka2
        '
        Appearance52.ForeColor = System.Drawing.Color.Black
        Appearance52.TextHAlignAsString = "Right"
        Appearance52.TextVAlignAsString = "Middle"
        Me.LblDodZkratka2.Appearance = Appearance52
        Me.LblDodZkratka2.AutoTranslate = True
        Me.LblDodZkratka2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDodZkratka2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDodZkratka2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblDodZkratka2.Location = New System.Drawing.Point(174, 408)
        Me.LblDodZkratka2.Name = "LblDodZkratka2"
        Me.LblDodZkratka2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblDodZkratka2.Size = New System.Drawing.Size(53, 19)
        Me.LblDodZkratka2.TabIndex = 233
        Me.LblDodZkratka2.Tag = ""
        Me.LblDodZkratka2.Text = "Zkratka:"
        '
        'btnSync
        '
        Appearance7.BackColor = System.Drawing.Color.LightGray
        Appearance7.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance7.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassLeft50
        Appearance7.BorderColor = System.Drawing.Color.DarkGray
        Appearance7.FontData.BoldAsString = "False"
        Appearance7.Image = My.Resources.Resources.synchronize_16
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        Me.btnSync.Appearance = Appearance7
        Me.btnSync.AutoTranslate = True
        Me.btnSync.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnSync.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.btnSync.Checked = False
        Appearance8.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance8.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance8.ForeColor = System.Drawing.Color.White
        Me.btnSync.HotTrackAppearance = Appearance8
        Me.btnSync.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnSync.Location = New System.Drawing.Point(662, 324)
        Me.btnSync.Name = "btnSync"
        Me.btnSync.Size = New System.Drawing.Size(137, 29)
        Me.btnSync.TabIndex = 413
        Me.btnSync.Text = "Synchronizace"
        Me.btnSync.UseAppStyling = False
        Me.btnSync.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSync.UseMnemonic = False
        Me.btnSync.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkIndivOrders
        '
        Appearance51.ForeColor = System.Drawing.Color.Black
        Appearance51.TextVAlignAsString = "Middle"
        Me.ChkIndivOrders.Appearance = Appearance51
        Me.ChkIndivOrders.AutoTranslate = True
        Me.ChkIndivOrders.BackColor = System.Drawing.Color.Transparent
        Me.ChkIndivOrders.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkIndivOrders.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkIndivOrders.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ChkIndivOrders.Location = New System.Drawing.Point(444, 406)
        Me.ChkIndivOrders.Name = "ChkIndivOrders"
        Me.ChkIndivOrders.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkIndivOrders.Size = New System.Drawing.Size(69, 19)
        Me.ChkIndivOrders.TabIndex = 237
        Me.ChkIndivOrders.TabStop = False
        Me.ChkIndivOrders.Tag = ""
        Me.ChkIndivOrders.Text = "Ind. obj."
        '
        'btnTiskEmail
        '
        Appearance33.BackColor = System.Drawing.Color.LightGray
        Appearance33.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance33.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassLeft50
        Appearance33.BorderColor = System.Drawing.Color.DarkGray
        Appearance33.FontData.BoldAsString = "False"
        Appearance33.Image = My.Resources.Resources.email_16
        Appearance33.TextHAlignAsString = "Center"
        Appearance33.TextVAlignAsString = "Middle"
        Me.btnTiskEmail.Appearance = Appearance33
        Me.btnTiskEmail.AutoTranslate = True
        Me.btnTiskEmail.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnTiskEmail.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.btnTiskEmail.Checked = False
        Appearance11.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance11.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance11.ForeColor = System.Drawing.Color.White
        Me.btnTiskEmail.HotTrackAppearance = Appearance11
        Me.btnTiskEmail.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnTiskEmail.Location = New System.Drawing.Point(805, 324)
        Me.btnTiskEmail.Name = "btnTiskEmail"
        Me.btnTiskEmail.Size = New System.Drawing.Size(137, 29)
        Me.btnTiskEmail.TabIndex = 412
        Me.btnTiskEmail.Text = "Tisk & email"
        Me.btnTiskEmail.UseAppStyling = False
        Me.btnTiskEmail.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnTiskEmail.UseMnemonic = False
        Me.btnTiskEmail.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.DarkGray
        Me.Panel7.Location = New System.Drawing.Point(20, 395)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(922, 1)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel7, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel7.TabIndex = 356
    End Sub
End Class
