Partial Class Karta_Skupiny
    Inherits Ixleza.Controls.IForm

    'Poznámka: Následující procedura je vyžadována Návrhářem Windows Form.
    'Upravovat ji lze v Návrháři Windows Form.  K jejímu úpravám nepoužívejte editor zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Karta_Skupiny))
        Dim NTextLabel1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NTextEditor1Button As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim EditorButton1Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NTextEditor2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton11 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim EditorButton11Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NTextEditor3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton21 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Copy")
        Dim EditorButton21Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton31 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("SecNums")
        Dim UltraToolTipInfo9 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Kód skupiny. Může obsahovat libovolné znaky včetně mezer (max. 25 znaků)", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim NTextLabel2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NTextCheckbox1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NTextLabel4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NTextLabel3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NTextLabel5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NTextLabel6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NTextLabel7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NTextBox8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NTextEditor7Button As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NTextEditor8Button As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NTextEditor8Button1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NTextEditor9Button As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NTextCheckbox1FullText As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NCheckBox1FullText As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NCheckBox1FullText_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NDropDown4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NTextBox2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'txtOECislo
        '
        Me.txtOECislo.MaxLength = 80
        Me.txtOECislo.Name = "txtOECislo"
        Me.txtOECislo.Size = New System.Drawing.Size(206, 20)
        Me.txtOECislo.TabIndex = 7
        Me.txtOECislo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel8
        '
        NTextLabel1.ForeColor = System.Drawing.Color.Black
        NTextLabel1.TextHAlignAsString = "Left"
        NTextLabel1.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        NTextLabel1.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = NTextLabel1
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(378, 5)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(106, 20)
        Me.UltraLabel8.TabIndex = 338
        Me.UltraLabel8.Tag = "<LS:472#>"
        Me.UltraLabel8.Text = "Číslo skupiny :"
        '
        'txtTecDocBrandID
        '
        Me.txtTecDocBrandID.AccessibleDescription = "Editors"
        Me.txtTecDocBrandID.AccessibleName = "Editors"
        NTextEditor1Button.BackColor = System.Drawing.Color.White
        NTextEditor1Button.BackColor2 = System.Drawing.Color.White
        Me.txtTecDocBrandID.Appearance = NTextEditor1Button
        Me.txtTecDocBrandID.AutoSize = False
        Me.txtTecDocBrandID.AutoTranslate = True
        Me.txtTecDocBrandID.BackColor = System.Drawing.Color.White
        Me.txtTecDocBrandID.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        EditorButton1Appearance.TextHAlignAsString = "Center"
        EditorButton1.Appearance = EditorButton1Appearance
        EditorButton1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        EditorButton1.Key = "Get"
        EditorButton1.Text = "..."
        EditorButton1.Width = 20
        Me.txtTecDocBrandID.ButtonsRight.Add(EditorButton1)
        Me.txtTecDocBrandID.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtTecDocBrandID.Location = New System.Drawing.Point(976, 27)
        Me.txtTecDocBrandID.MaximumSize = New System.Drawing.Size(470, 0)
        Me.txtTecDocBrandID.MaxLength = 4
        Me.txtTecDocBrandID.Name = "txtTecDocBrandID"
        Me.txtTecDocBrandID.Size = New System.Drawing.Size(58, 20)
        Me.txtTecDocBrandID.TabIndex = 3
        Me.txtTecDocBrandID.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtTecDocBrand
        '
        Me.txtTecDocBrand.AccessibleDescription = "Editors"
        Me.txtTecDocBrand.AccessibleName = "Editors"
        NTextEditor2.BackColor = System.Drawing.Color.White
        NTextEditor2.BackColor2 = System.Drawing.Color.White
        Me.txtTecDocBrand.Appearance = NTextEditor2
        Me.txtTecDocBrand.AutoSize = False
        Me.txtTecDocBrand.AutoTranslate = True
        Me.txtTecDocBrand.BackColor = System.Drawing.Color.White
        Me.txtTecDocBrand.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        EditorButton11Appearance.TextHAlignAsString = "Center"
        EditorButton11.Appearance = EditorButton11Appearance
        EditorButton11.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        EditorButton11.Key = "Get"
        EditorButton11.Text = "..."
        EditorButton11.Width = 20
        Me.txtTecDocBrand.ButtonsRight.Add(EditorButton11)
        Me.txtTecDocBrand.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtTecDocBrand.Location = New System.Drawing.Point(604, 27)
        Me.txtTecDocBrand.MaximumSize = New System.Drawing.Size(470, 0)
        Me.txtTecDocBrand.MaxLength = 80
        Me.txtTecDocBrand.Name = "txtTecDocBrand"
        Me.txtTecDocBrand.Size = New System.Drawing.Size(157, 20)
        Me.txtTecDocBrand.TabIndex = 1
        Me.txtTecDocBrand.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtTecDocNumber
        '
        Me.txtTecDocNumber.AccessibleDescription = "Editors"
        Me.txtTecDocNumber.AccessibleName = "Editors"
        NTextEditor3.BackColor = System.Drawing.Color.White
        NTextEditor3.BackColor2 = System.Drawing.Color.White
        NTextEditor3.FontData.Name = "Tahoma"
        Me.txtTecDocNumber.Appearance = NTextEditor3
        Me.txtTecDocNumber.AutoSize = False
        Me.txtTecDocNumber.AutoTranslate = True
        Me.txtTecDocNumber.BackColor = System.Drawing.Color.White
        Me.txtTecDocNumber.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        EditorButton21Appearance.TextHAlignAsString = "Center"
        EditorButton21.Appearance = EditorButton21Appearance
        EditorButton21.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        EditorButton21.Key = "Copy"
        EditorButton21.Text = "<"
        EditorButton21.Width = 20
        EditorButton31.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        EditorButton31.Key = "SecNums"
        EditorButton31.Text = "další čísla"
        Me.txtTecDocNumber.ButtonsRight.Add(EditorButton21)
        Me.txtTecDocNumber.ButtonsRight.Add(EditorButton31)
        Me.txtTecDocNumber.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtTecDocNumber.Location = New System.Drawing.Point(764, 27)
        Me.txtTecDocNumber.MaxLength = 30
        Me.txtTecDocNumber.Name = "txtTecDocNumber"
        Me.txtTecDocNumber.Size = New System.Drawing.Size(210, 20)
        Me.txtTecDocNumber.TabIndex = 2
        Me.txtTecDocNumber.Text = "000000"
        UltraToolTipInfo9.ToolTipText = "Kód skupiny. Může obsahovat libovolné znaky včetně mezer (max. 25 znaků)"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtTecDocNumber, UltraToolTipInfo9)
        Me.txtTecDocNumber.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        NTextLabel2.ForeColor = System.Drawing.Color.Black
        NTextLabel2.TextHAlignAsString = "Right"
        NTextLabel2.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        NTextLabel2.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = NTextLabel2
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(764, 6)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(132, 19)
        Me.UltraLabel3.TabIndex = 333
        Me.UltraLabel3.Tag = "<LS:473#>"
        Me.UltraLabel3.Text = "Číslo (TecDoc) :"
        '
        'chkUzamknoutTecDoc
        '
        Me.chkUzamknoutTecDoc.AccessibleName = "Editors"
        NTextCheckbox1.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Me.chkUzamknoutTecDoc.Appearance = NTextCheckbox1
        Me.chkUzamknoutTecDoc.AutoTranslate = True
        Me.chkUzamknoutTecDoc.BackColor = System.Drawing.Color.Transparent
        Me.chkUzamknoutTecDoc.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkUzamknoutTecDoc.Location = New System.Drawing.Point(897, 50)
        Me.chkUzamknoutTecDoc.Name = "chkUzamknoutTecDoc"
        Me.chkUzamknoutTecDoc.Size = New System.Drawing.Size(135, 20)
        Me.chkUzamknoutTecDoc.TabIndex = 343
        Me.chkUzamknoutTecDoc.Tag = "<LS:476#>"
        Me.chkUzamknoutTecDoc.Text = "Uzamknout (TecDoc)"
        '
        'UltraLabel4
        '
        NTextLabel4.ForeColor = System.Drawing.Color.Black
        NTextLabel4.TextHAlignAsString = "Left"
        NTextLabel4.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        NTextLabel4.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = NTextLabel4
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel4.Location = New System.Drawing.Point(604, 5)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(157, 19)
        Me.UltraLabel4.TabIndex = 335
        Me.UltraLabel4.Tag = "<LS:474#>"
        Me.UltraLabel4.Text = "Výrobce/značka (TecDoc) :"
        '
        'lblZarazaniNazvu
        '
        Me.lblZarazaniNazvu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NTextLabel3.BackColor = System.Drawing.Color.Transparent
        NTextLabel3.FontData.BoldAsString = "False"
        NTextLabel3.ForeColor = System.Drawing.Color.DimGray
        NTextLabel3.TextHAlignAsString = "Left"
        NTextLabel3.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        NTextLabel3.TextVAlignAsString = "Middle"
        Me.lblZarazaniNazvu.Appearance = NTextLabel3
        Me.lblZarazaniNazvu.AutoTranslate = True
        Me.lblZarazaniNazvu.Location = New System.Drawing.Point(379, 113)
        Me.lblZarazaniNazvu.Name = "lblZarazaniNazvu"
        Me.lblZarazaniNazvu.Size = New System.Drawing.Size(458, 20)
        Me.lblZarazaniNazvu.TabIndex = 342
        Me.lblZarazaniNazvu.Text = "Zarazeni ve strukture skladu"
        '
        'UltraLabel10
        '
        NTextLabel5.ForeColor = System.Drawing.Color.Black
        NTextLabel5.TextHAlignAsString = "Right"
        NTextLabel5.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        NTextLabel5.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = NTextLabel5
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel10.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel10.Location = New System.Drawing.Point(267, 113)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(109, 20)
        Me.UltraLabel10.TabIndex = 341
        Me.UltraLabel10.Tag = "<LS:477#>"
        Me.UltraLabel10.Text = "Zařazení :"
        '
        'UltraLabel5
        '
        NTextLabel6.ForeColor = System.Drawing.Color.Black
        NTextLabel6.TextHAlignAsString = "Right"
        NTextLabel6.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        NTextLabel6.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = NTextLabel6
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel5.Location = New System.Drawing.Point(266, 91)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(110, 19)
        Me.UltraLabel5.TabIndex = 336
        Me.UltraLabel5.Tag = "<LS:480#>"
        Me.UltraLabel5.Text = "Interní poznámka :"
        '
        'UltraLabel9
        '
        NTextLabel7.ForeColor = System.Drawing.Color.Black
        NTextLabel7.TextHAlignAsString = "Left"
        NTextLabel7.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        NTextLabel7.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = NTextLabel7
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel9.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel9.Location = New System.Drawing.Point(976, 5)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(66, 19)
        Me.UltraLabel9.TabIndex = 340
        Me.UltraLabel9.Tag = ""
        Me.UltraLabel9.Text = "TecDoc ID"
        '
        'lblZavedl
        '
        NTextBox8.ForeColor = System.Drawing.Color.Black
        NTextBox8.TextHAlignAsString = "Left"
        NTextBox8.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        NTextBox8.TextVAlignAsString = "Middle"
        Me.lblZavedl.Appearance = NTextBox8
        Me.lblZavedl.AutoSize = True
        Me.lblZavedl.AutoTranslate = True
        Me.lblZavedl.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZavedl.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblZavedl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblZavedl.ForeColor = System.Drawing.Color.Gray
        Me.lblZavedl.Location = New System.Drawing.Point(5, 5)
        Me.lblZavedl.Name = "lblZavedl"
        Me.lblZavedl.Size = New System.Drawing.Size(44, 33)
        Me.lblZavedl.TabIndex = 348
        Me.lblZavedl.Tag = ""
        Me.lblZavedl.Text = "Zavedl :"
        '
        'UltraDropDownButton1
        '
        Me.UltraDropDownButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NTextEditor7Button.Image = My.Resources.Resources.Zastupce
        NTextEditor7Button.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.UltraDropDownButton1.Appearance = NTextEditor7Button
        Me.UltraDropDownButton1.AutoTranslate = True
        Me.UltraDropDownButton1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.UltraDropDownButton1.Location = New System.Drawing.Point(739, 10)
        Me.UltraDropDownButton1.Name = "UltraDropDownButton1"
        Me.UltraDropDownButton1.PopupItemKey = "mn_Vazby"
        Me.UltraDropDownButton1.PopupItemProvider = Me.UltraToolbarsManager1
        Me.UltraDropDownButton1.Size = New System.Drawing.Size(100, 25)
        Me.UltraDropDownButton1.Style = CType(1, Infragistics.Win.Misc.SplitButtonDisplayStyle)
        Me.UltraDropDownButton1.TabIndex = 3
        Me.UltraDropDownButton1.Tag = "<LS:488#>"
        Me.UltraDropDownButton1.Text = "Vazby"
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = CType(2, Infragistics.Win.ToolTipDisplayStyle)
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.btnPrilohy)
        Me.Panel6.Controls.Add(Me.btnCopy)
        Me.Panel6.Controls.Add(Me.Panel3)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.UltraDropDownButton1)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.btnArchivace)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 648)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1103, 44)
        Me.Panel6.TabIndex = 0
        '
        'btnPrilohy
        '
        Me.btnPrilohy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NTextEditor8Button.Image = My.Resources.Resources.attachment_16
        NTextEditor8Button.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.btnPrilohy.Appearance = NTextEditor8Button
        Me.btnPrilohy.AutoTranslate = True
        Me.btnPrilohy.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnPrilohy.Location = New System.Drawing.Point(543, 10)
        Me.btnPrilohy.Name = "btnPrilohy"
        Me.btnPrilohy.ShowOutline = False
        Me.btnPrilohy.Size = New System.Drawing.Size(92, 25)
        Me.btnPrilohy.TabIndex = 351
        Me.btnPrilohy.Tag = ""
        Me.btnPrilohy.Text = "Přílohy"
        '
        'btnCopy
        '
        Me.btnCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NTextEditor8Button1.Image = My.Resources.Resources.Copy
        NTextEditor8Button1.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.btnCopy.Appearance = NTextEditor8Button1
        Me.btnCopy.AutoTranslate = True
        Me.btnCopy.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnCopy.Location = New System.Drawing.Point(641, 10)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.ShowOutline = False
        Me.btnCopy.Size = New System.Drawing.Size(92, 25)
        Me.btnCopy.TabIndex = 350
        Me.btnCopy.Tag = ""
        Me.btnCopy.Text = "Kopírovat"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblZavedl)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel3.Size = New System.Drawing.Size(477, 43)
        Me.Panel3.TabIndex = 349
        '
        'UltraLabel7
        '
        NTextEditor9Button.BackColor = System.Drawing.Color.DeepSkyBlue
        NTextEditor9Button.BackColor2 = System.Drawing.Color.SteelBlue
        NTextEditor9Button.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel7.Appearance = NTextEditor9Button
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(1103, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_Panel2_Toolbars_Dock_Area_Top
        '
        Me._Panel2_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel2_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel2_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 65)
        Me._Panel2_Toolbars_Dock_Area_Top.Name = "_Panel2_Toolbars_Dock_Area_Top"
        Me._Panel2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1103, 0)
        Me._Panel2_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel2_Toolbars_Dock_Area_Bottom
        '
        Me._Panel2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 648)
        Me._Panel2_Toolbars_Dock_Area_Bottom.Name = "_Panel2_Toolbars_Dock_Area_Bottom"
        Me._Panel2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1103, 0)
        Me._Panel2_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel2_Toolbars_Dock_Area_Left
        '
        Me._Panel2_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel2_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel2_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 65)
        Me._Panel2_Toolbars_Dock_Area_Left.Name = "_Panel2_Toolbars_Dock_Area_Left"
        Me._Panel2_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 583)
        Me._Panel2_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel2_Toolbars_Dock_Area_Right
        '
        Me._Panel2_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel2_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel2_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1103, 65)
        Me._Panel2_Toolbars_Dock_Area_Right.Name = "_Panel2_Toolbars_Dock_Area_Right"
        Me._Panel2_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 583)
        Me._Panel2_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ICheckBox1
        '
        Me.ICheckBox1.AccessibleName = "Editors"
        NTextCheckbox1FullText.TextHAlignAsString = "Right"
        NTextCheckbox1FullText.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        NTextCheckbox1FullText.TextVAlignAsString = "Middle"
        Me.ICheckBox1.Appearance = NTextCheckbox1FullText
        Me.ICheckBox1.AutoTranslate = True
        Me.ICheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.ICheckBox1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ICheckBox1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ICheckBox1.Location = New System.Drawing.Point(266, 144)
        Me.ICheckBox1.Name = "ICheckBox1"
        Me.ICheckBox1.Size = New System.Drawing.Size(110, 20)
        Me.ICheckBox1.TabIndex = 354
        Me.ICheckBox1.Tag = ""
        Me.ICheckBox1.Text = "Novinka"
        '
        'btnTecDoc
        '
        Me.btnTecDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NCheckBox1FullText.BackColor = System.Drawing.Color.LightGray
        NCheckBox1FullText.BackColor2 = System.Drawing.Color.Gainsboro
        NCheckBox1FullText.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        NCheckBox1FullText.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        NCheckBox1FullText.BorderColor = System.Drawing.Color.DarkGray
        NCheckBox1FullText.FontData.BoldAsString = "False"
        NCheckBox1FullText.Image = My.Resources.Resources.tecdoc_cube_24
        NCheckBox1FullText.TextHAlignAsString = "Center"
        NCheckBox1FullText.TextVAlignAsString = "Middle"
        Me.btnTecDoc.Appearance = NCheckBox1FullText
        Me.btnTecDoc.AutoTranslate = True
        Me.btnTecDoc.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnTecDoc.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.btnTecDoc.Checked = False
        NCheckBox1FullText_Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        NCheckBox1FullText_Appearance.BackColor2 = System.Drawing.Color.RoyalBlue
        NCheckBox1FullText_Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        NCheckBox1FullText_Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        NCheckBox1FullText_Appearance.ForeColor = System.Drawing.Color.White
        Me.btnTecDoc.HotTrackAppearance = NCheckBox1FullText_Appearance
        Me.btnTecDoc.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnTecDoc.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnTecDoc.Location = New System.Drawing.Point(894, 3)
        Me.btnTecDoc.Name = "btnTecDoc"
        Me.btnTecDoc.Size = New System.Drawing.Size(100, 35)
        Me.btnTecDoc.TabIndex = 7
        Me.btnTecDoc.Text = "TecDoc karta"
        Me.btnTecDoc.UseAppStyling = False
        Me.btnTecDoc.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnTecDoc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 6, 17, 11, 23, 17, 571)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 6, 17, 11, 23, 17, 571)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.NoSearch
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Zaznam_24
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1103, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.LastSevenDays
        Me.ICaptionEditForm1.TabIndex = 6
        Me.ICaptionEditForm1.Text = "Karta skupiny - katalogová karta"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'NButton1
        '
        Me.NButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NDropDown4.BackColor = System.Drawing.Color.LightGray
        NDropDown4.BackColor2 = System.Drawing.Color.Gainsboro
        NDropDown4.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        NDropDown4.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        NDropDown4.BorderColor = System.Drawing.Color.DarkGray
        NDropDown4.FontData.BoldAsString = "False"
        NDropDown4.Image = My.Resources.Resources.tecdoc_cube_24
        NDropDown4.TextHAlignAsString = "Center"
        NDropDown4.TextVAlignAsString = "Middle"
        Me.NButton1.Appearance = NDropDown4
        Me.NButton1.AutoTranslate = True
        Me.NButton1.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.NButton1.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.NButton1.Checked = False
        NTextBox2.BackColor = System.Drawing.Color.CornflowerBlue
        NTextBox2.BackColor2 = System.Drawing.Color.RoyalBlue
        NTextBox2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        NTextBox2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        NTextBox2.ForeColor = System.Drawing.Color.White
        Me.NButton1.HotTrackAppearance = NTextBox2
        Me.NButton1.ImageSize = New System.Drawing.Size(24, 24)
        Me.NButton1.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.NButton1.Location = New System.Drawing.Point(1000, 3)
        Me.NButton1.Name = "NButton1"
        Me.NButton1.Size = New System.Drawing.Size(100, 35)
        Me.NButton1.TabIndex = 8
        Me.NButton1.Text = "TecDoc aplikace"
        Me.NButton1.UseAppStyling = False
        Me.NButton1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.NButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 35)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(1103, 30)
        Me.IxlezaInfoPanel1.TabIndex = 5
        Me.IxlezaInfoPanel1.Visible = False
        '
        'CtlCenySkupin1
        '
        Me.CtlCenySkupin1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlCenySkupin1.Location = New System.Drawing.Point(0, 0)
        Me.CtlCenySkupin1.Name = "CtlCenySkupin1"
        Me.CtlCenySkupin1.Size = New System.Drawing.Size(1103, 339)
        Me.CtlCenySkupin1.TabIndex = 252
        '
        'ctlProdukty
        '
        Me.ctlProdukty.AccessibleName = "Editors"
        Me.ctlProdukty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctlProdukty.Location = New System.Drawing.Point(0, 0)
        Me.ctlProdukty.Name = "ctlProdukty"
        Me.ctlProdukty.Size = New System.Drawing.Size(1103, 339)
        Me.ctlProdukty.TabIndex = 0
        Me.ctlProdukty.Tag = 0
        '
        'CtlReplacing1
        '
        Me.CtlReplacing1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlReplacing1.IDSkupina = -1
        Me.CtlReplacing1.IsInitialized = False
        Me.CtlReplacing1.Location = New System.Drawing.Point(0, 0)
        Me.CtlReplacing1.Name = "CtlReplacing1"
        Me.CtlReplacing1.Size = New System.Drawing.Size(1103, 339)
        Me.CtlReplacing1.TabIndex = 0
        Me.CtlReplacing1.ViewBuyPrices = False
        Me.CtlReplacing1.ViewPrices_BezDPH = False
        Me.CtlReplacing1.ViewPrices_BezDPH_PoSleve = False
        Me.CtlReplacing1.ViewPrices_Priplatky = False
        Me.CtlReplacing1.ViewPrices_Sleva = False
        Me.CtlReplacing1.ViewPrices_VcetneDPH = False
        Me.CtlReplacing1.ViewPrices_VcetneDPH_PoSleve = False
        Me.CtlReplacing1.ViewSelPrices = False
        Me.CtlReplacing1.WievToBasketButtons = False
        '
        'CtlSubGroups1
        '
        Me.CtlSubGroups1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlSubGroups1.Location = New System.Drawing.Point(0, 0)
        Me.CtlSubGroups1.Name = "CtlSubGroups1"
        Me.CtlSubGroups1.Size = New System.Drawing.Size(1103, 339)
        Me.CtlSubGroups1.TabIndex = 0
        '
        'Vlastnosti_Technicke1
        '
        Me.Vlastnosti_Technicke1.AccessibleName = "Editors"
        Me.Vlastnosti_Technicke1.Dock = System.Windows.Forms.DockStyle.Fill
    End Sub

End Class
