Partial Class frmAddGroup_Fast
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("copy")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton7 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.TxtSkupina = New Ixleza.Controls.ITextEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.txtTecDocKod = New Ixleza.Controls.ITextEditor
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.cboZnacka = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtTecDocBrandID = New Ixleza.Controls.ITextEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.cboNazev = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboSortiment = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboProdPodskupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboProdSkupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.txtCisloDodavatele = New Ixleza.Controls.ITextEditor
        Me.chkKartaProduktu = New Ixleza.Controls.IStandardCheckBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.chkUzamknoutCeny = New Ixleza.Controls.IStandardCheckBox
        Me.chkOpen = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.cboDodavatel = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.txtNazevDodavatele = New Ixleza.Controls.ITextEditor
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.nmNakupniCena = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel13 = New Ixleza.Controls.ILabel
        Me.txtZnackaDodavatele = New Ixleza.Controls.ITextEditor
        Me.lblMena = New Ixleza.Controls.ILabel
        Me.lblMena2 = New Ixleza.Controls.ILabel
        Me.nmCenaPevna = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmKurz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel15 = New Ixleza.Controls.ILabel
        Me.chkVypocetCen = New Ixleza.Controls.IStandardCheckBox
        Me.btnGetNazev = New Ixleza.Controls.IStandardButton
        Me.chkVypocetCenSkupiny = New Ixleza.Controls.IStandardCheckBox
        Me.lblMenaHlavni1 = New Ixleza.Controls.ILabel
        Me.nmNakupniCenaSkupiny = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel18 = New Ixleza.Controls.ILabel
        Me.nmMOCSkupiny = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel19 = New Ixleza.Controls.ILabel
        Me.lblMenaHlavni2 = New Ixleza.Controls.ILabel
        Me.UltraLabel14 = New Ixleza.Controls.ILabel
        Me.lblInfo = New Ixleza.Controls.ILabel
        Me.nmMarzeSkupiny = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel16 = New Ixleza.Controls.ILabel
        Me.UltraLabel17 = New Ixleza.Controls.ILabel
        Me.UltraLabel20 = New Ixleza.Controls.ILabel
        Me.nmMin = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel21 = New Ixleza.Controls.ILabel
        Me.nmMax = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel22 = New Ixleza.Controls.ILabel
        Me.txtPrefix = New Ixleza.Controls.ITextEditor
        Me.btnReCalc = New Ixleza.Controls.IStandardButton
        Me.IxlezaCaption1 = New Core.IxlezaCaption
        CType(Me.TxtSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTecDocKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboZnacka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTecDocBrandID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSortiment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboProdPodskupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboProdSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCisloDodavatele, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkKartaProduktu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.chkUzamknoutCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOpen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNazevDodavatele, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmNakupniCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZnackaDodavatele, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCenaPevna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmKurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVypocetCen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVypocetCenSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmNakupniCenaSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMOCSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMarzeSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label16
        '
        Appearance25.ForeColor = System.Drawing.Color.Black
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance25.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance25
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(17, 61)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(224, 19)
        Me.Label16.TabIndex = 164
        Me.Label16.Text = "Číslo skupiny (katalogové číslo)"
        '
        'TxtSkupina
        '
        Me.TxtSkupina.AccessibleDescription = "Editors"
        Me.TxtSkupina.AccessibleName = "Editors"
        Appearance29.BackColor = System.Drawing.Color.White
        Appearance29.BackColor2 = System.Drawing.Color.White
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Me.TxtSkupina.Appearance = Appearance29
        Me.TxtSkupina.AutoTranslate = True
        Me.TxtSkupina.BackColor = System.Drawing.Color.White
        Me.TxtSkupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtSkupina.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtSkupina.Location = New System.Drawing.Point(247, 61)
        Me.TxtSkupina.MaximumSize = New System.Drawing.Size(822, 0)
        Me.TxtSkupina.MaxLength = 45
        Me.TxtSkupina.Name = "TxtSkupina"
        Me.TxtSkupina.Size = New System.Drawing.Size(378, 19)
        Me.TxtSkupina.TabIndex = 0
        Me.TxtSkupina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(17, 82)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(224, 19)
        Me.UltraLabel1.TabIndex = 166
        Me.UltraLabel1.Text = "Číslo TecDoc:"
        '
        'txtTecDocKod
        '
        Me.txtTecDocKod.AccessibleDescription = "Editors"
        Me.txtTecDocKod.AccessibleName = "Editors"
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BackColor2 = System.Drawing.Color.White
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.txtTecDocKod.Appearance = Appearance3
        Me.txtTecDocKod.AutoTranslate = True
        Me.txtTecDocKod.BackColor = System.Drawing.Color.White
        Me.txtTecDocKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtTecDocKod.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtTecDocKod.Location = New System.Drawing.Point(247, 82)
        Me.txtTecDocKod.MaximumSize = New System.Drawing.Size(822, 0)
        Me.txtTecDocKod.MaxLength = 40
        Me.txtTecDocKod.Name = "txtTecDocKod"
        Me.txtTecDocKod.Size = New System.Drawing.Size(378, 19)
        Me.txtTecDocKod.TabIndex = 1
        Me.txtTecDocKod.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance4
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(17, 103)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(224, 19)
        Me.UltraLabel2.TabIndex = 168
        Me.UltraLabel2.Text = "Výrobce/značka:"
        '
        'cboZnacka
        '
        Me.cboZnacka.AccessibleDescription = "Editors_Admin"
        Me.cboZnacka.AccessibleName = "Editors_Admin"
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Me.cboZnacka.Appearance = Appearance31
        Me.cboZnacka.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Me.cboZnacka.AutoSuggestFilterMode = Infragistics.Win.AutoSuggestFilterMode.Contains
        Me.cboZnacka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboZnacka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboZnacka.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboZnacka.Location = New System.Drawing.Point(247, 103)
        Me.cboZnacka.Name = "cboZnacka"
        Me.cboZnacka.Size = New System.Drawing.Size(237, 19)
        Me.cboZnacka.TabIndex = 2
        Me.cboZnacka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtTecDocBrandID
        '
        Me.txtTecDocBrandID.AccessibleDescription = "Editors"
        Me.txtTecDocBrandID.AccessibleName = "Editors"
        Appearance42.BackColor = System.Drawing.Color.White
        Appearance42.BackColor2 = System.Drawing.Color.White
        Appearance42.BorderColor = System.Drawing.Color.Silver
        Me.txtTecDocBrandID.Appearance = Appearance42
        Me.txtTecDocBrandID.AutoSize = False
        Me.txtTecDocBrandID.AutoTranslate = True
        Me.txtTecDocBrandID.BackColor = System.Drawing.Color.White
        Me.txtTecDocBrandID.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance34.TextHAlignAsString = "Center"
        EditorButton4.Appearance = Appearance34
        EditorButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton4.Key = "Get"
        EditorButton4.Text = "... (F1)"
        EditorButton4.Width = 45
        Me.txtTecDocBrandID.ButtonsRight.Add(EditorButton4)
        Me.txtTecDocBrandID.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtTecDocBrandID.Location = New System.Drawing.Point(528, 103)
        Me.txtTecDocBrandID.MaxLength = 80
        Me.txtTecDocBrandID.Name = "txtTecDocBrandID"
        Me.txtTecDocBrandID.Size = New System.Drawing.Size(97, 19)
        Me.txtTecDocBrandID.TabIndex = 3
        Me.txtTecDocBrandID.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance32.ForeColor = System.Drawing.Color.Black
        Appearance32.TextHAlignAsString = "Right"
        Appearance32.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance32.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance32
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(488, 103)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(34, 19)
        Me.UltraLabel3.TabIndex = 235
        Me.UltraLabel3.Text = "ID:"
        '
        'cboNazev
        '
        Me.cboNazev.AccessibleDescription = "Editors_Admin"
        Me.cboNazev.AccessibleName = "Editors_Admin"
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.cboNazev.Appearance = Appearance5
        Me.cboNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboNazev.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboNazev.Location = New System.Drawing.Point(247, 201)
        Me.cboNazev.Name = "cboNazev"
        Me.cboNazev.Size = New System.Drawing.Size(378, 19)
        Me.cboNazev.TabIndex = 7
        Me.cboNazev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboSortiment
        '
        Me.cboSortiment.AccessibleDescription = "Editors_Admin"
        Me.cboSortiment.AccessibleName = "Editors_Admin"
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.cboSortiment.Appearance = Appearance6
        Me.cboSortiment.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Me.cboSortiment.AutoSuggestFilterMode = Infragistics.Win.AutoSuggestFilterMode.Contains
        Me.cboSortiment.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSortiment.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboSortiment.Location = New System.Drawing.Point(247, 180)
        Me.cboSortiment.Name = "cboSortiment"
        Me.cboSortiment.Size = New System.Drawing.Size(378, 19)
        Me.cboSortiment.TabIndex = 6
        Me.cboSortiment.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboProdPodskupina
        '
        Me.cboProdPodskupina.AccessibleDescription = "Editors_Admin"
        Me.cboProdPodskupina.AccessibleName = "Editors_Admin"
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.cboProdPodskupina.Appearance = Appearance7
        Me.cboProdPodskupina.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Me.cboProdPodskupina.AutoSuggestFilterMode = Infragistics.Win.AutoSuggestFilterMode.Contains
        Me.cboProdPodskupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboProdPodskupina.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboProdPodskupina.Location = New System.Drawing.Point(247, 159)
        Me.cboProdPodskupina.Name = "cboProdPodskupina"
        Me.cboProdPodskupina.Size = New System.Drawing.Size(378, 19)
        Me.cboProdPodskupina.TabIndex = 5
        Me.cboProdPodskupina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboProdSkupina
        '
        Me.cboProdSkupina.AccessibleDescription = "Editors_Admin"
        Me.cboProdSkupina.AccessibleName = "Editors_Admin"
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.cboProdSkupina.Appearance = Appearance8
        Me.cboProdSkupina.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Me.cboProdSkupina.AutoSuggestFilterMode = Infragistics.Win.AutoSuggestFilterMode.Contains
        Me.cboProdSkupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboProdSkupina.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboProdSkupina.Location = New System.Drawing.Point(247, 138)
        Me.cboProdSkupina.Name = "cboProdSkupina"
        Me.cboProdSkupina.Size = New System.Drawing.Size(378, 19)
        Me.cboProdSkupina.TabIndex = 4
        Me.cboProdSkupina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance9
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel4.Location = New System.Drawing.Point(17, 201)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(224, 19)
        Me.UltraLabel4.TabIndex = 240
        Me.UltraLabel4.Text = "Název:"
        '
        'UltraLabel5
        '
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance10
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel5.Location = New System.Drawing.Point(17, 180)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(224, 19)
        Me.UltraLabel5.TabIndex = 241
        Me.UltraLabel5.Text = "Sortiment:"
        '
        'UltraLabel6
        '
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance11
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel6.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel6.Location = New System.Drawing.Point(17, 159)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(224, 19)
        Me.UltraLabel6.TabIndex = 242
        Me.UltraLabel6.Text = "Produktová podskupina:"
        '
        'UltraLabel7
        '
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance12
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel7.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel7.Location = New System.Drawing.Point(17, 138)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(224, 19)
        Me.UltraLabel7.TabIndex = 243
        Me.UltraLabel7.Text = "Produktová skupina:"
        '
        'UltraLabel8
        '
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance13
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(17, 376)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(224, 19)
        Me.UltraLabel8.TabIndex = 245
        Me.UltraLabel8.Text = "Dodavatel:"
        '
        'UltraLabel9
        '
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance14
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel9.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel9.Location = New System.Drawing.Point(17, 397)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(224, 19)
        Me.UltraLabel9.TabIndex = 247
        Me.UltraLabel9.Text = "Prefix, Objednací číslo:"
        '
        'txtCisloDodavatele
        '
        Me.txtCisloDodavatele.AccessibleDescription = "Editors"
        Me.txtCisloDodavatele.AccessibleName = "Editors"
        Appearance18.BackColor = System.Drawing.Color.White
        Appearance18.BackColor2 = System.Drawing.Color.White
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.txtCisloDodavatele.Appearance = Appearance18
        Me.txtCisloDodavatele.AutoTranslate = True
        Me.txtCisloDodavatele.BackColor = System.Drawing.Color.White
        Me.txtCisloDodavatele.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance19.Image = My.Resources.Resources.Copy
        Appearance19.TextHAlignAsString = "Center"
        EditorButton6.Appearance = Appearance19
        EditorButton6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton6.Key = "copy"
        EditorButton6.Text = "Stejné (Ctrl+V)"
        Me.txtCisloDodavatele.ButtonsRight.Add(EditorButton6)
        Me.txtCisloDodavatele.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtCisloDodavatele.Enabled = False
        Me.txtCisloDodavatele.Location = New System.Drawing.Point(294, 397)
        Me.txtCisloDodavatele.MaximumSize = New System.Drawing.Size(822, 0)
        Me.txtCisloDodavatele.Name = "txtCisloDodavatele"
        Me.txtCisloDodavatele.Size = New System.Drawing.Size(331, 19)
        Me.txtCisloDodavatele.TabIndex = 16
        Me.txtCisloDodavatele.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkKartaProduktu
        '
        Me.chkKartaProduktu.AutoTranslate = True
        Me.chkKartaProduktu.Location = New System.Drawing.Point(247, 355)
        Me.chkKartaProduktu.Name = "chkKartaProduktu"
        Me.chkKartaProduktu.Size = New System.Drawing.Size(345, 20)
        Me.chkKartaProduktu.TabIndex = 13
        Me.chkKartaProduktu.Text = "Vytvořit kartu produktu (dodavatele)"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.chkUzamknoutCeny)
        Me.Panel6.Controls.Add(Me.chkOpen)
        Me.Panel6.Controls.Add(Me.UltraLabel10)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 610)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(680, 44)
        Me.Panel6.TabIndex = 23
        '
        'chkUzamknoutCeny
        '
        Appearance28.Image = My.Resources.Resources.lock_16
        Me.chkUzamknoutCeny.Appearance = Appearance28
        Me.chkUzamknoutCeny.AutoTranslate = True
        Me.chkUzamknoutCeny.Location = New System.Drawing.Point(223, 12)
        Me.chkUzamknoutCeny.Name = "chkUzamknoutCeny"
        Me.chkUzamknoutCeny.Size = New System.Drawing.Size(235, 21)
        Me.chkUzamknoutCeny.TabIndex = 13
        Me.chkUzamknoutCeny.Tag = ""
        Me.chkUzamknoutCeny.Text = "Uzamknout nastavení cen"
        '
        'chkOpen
        '
        Me.chkOpen.AutoTranslate = True
        Me.chkOpen.Enabled = False
        Me.chkOpen.Location = New System.Drawing.Point(17, 11)
        Me.chkOpen.Name = "chkOpen"
        Me.chkOpen.Size = New System.Drawing.Size(253, 22)
        Me.chkOpen.TabIndex = 0
        Me.chkOpen.TabStop = False
        Me.chkOpen.Tag = " "
        Me.chkOpen.Text = "Otevřít kartu po vytvoření"
        '
        'UltraLabel10
        '
        Appearance27.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance27.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel10.Appearance = Appearance27
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel10.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(680, 1)
        Me.UltraLabel10.TabIndex = 8
        Me.UltraLabel10.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnOK
        '
        Me.BtnOK.AccessibleDescription = "Editors"
        Me.BtnOK.AccessibleName = "Editors"
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnOK.Location = New System.Drawing.Point(502, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(90, 25)
        Me.BtnOK.TabIndex = 1
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Uložit (Ctrl+S)"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(598, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 2
        Me.BtnStorno.Tag = "<LS:491#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'cboDodavatel
        '
        Me.cboDodavatel.AccessibleDescription = "Editors_Admin"
        Me.cboDodavatel.AccessibleName = "Editors_Admin"
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Me.cboDodavatel.Appearance = Appearance30
        Me.cboDodavatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance33.Image = My.Resources.Resources.Find_161
        Appearance33.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance33.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance33.TextHAlignAsString = "Center"
        EditorButton7.Appearance = Appearance33
        EditorButton7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton7.Key = "Get"
        EditorButton7.Text = "(F1)"
        EditorButton7.Width = 45
        Me.cboDodavatel.ButtonsRight.Add(EditorButton7)
        Me.cboDodavatel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboDodavatel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboDodavatel.Enabled = False
        Me.cboDodavatel.Location = New System.Drawing.Point(247, 376)
        Me.cboDodavatel.Name = "cboDodavatel"
        Me.cboDodavatel.Size = New System.Drawing.Size(378, 19)
        Me.cboDodavatel.TabIndex = 14
        Me.cboDodavatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel11
        '
        Appearance36.ForeColor = System.Drawing.Color.Black
        Appearance36.TextHAlignAsString = "Right"
        Appearance36.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance36.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance36
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel11.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel11.Location = New System.Drawing.Point(17, 439)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(224, 19)
        Me.UltraLabel11.TabIndex = 249
        Me.UltraLabel11.Text = "Název položky u dodavatele:"
        '
        'txtNazevDodavatele
        '
        Me.txtNazevDodavatele.AccessibleDescription = "Editors"
        Me.txtNazevDodavatele.AccessibleName = "Editors"
        Appearance37.BackColor = System.Drawing.Color.White
        Appearance37.BackColor2 = System.Drawing.Color.White
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Me.txtNazevDodavatele.Appearance = Appearance37
        Me.txtNazevDodavatele.AutoTranslate = True
        Me.txtNazevDodavatele.BackColor = System.Drawing.Color.White
        Me.txtNazevDodavatele.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtNazevDodavatele.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtNazevDodavatele.Enabled = False
        Me.txtNazevDodavatele.Location = New System.Drawing.Point(247, 439)
        Me.txtNazevDodavatele.MaximumSize = New System.Drawing.Size(822, 0)
        Me.txtNazevDodavatele.Name = "txtNazevDodavatele"
        Me.txtNazevDodavatele.Size = New System.Drawing.Size(346, 19)
        Me.txtNazevDodavatele.TabIndex = 18
        Me.txtNazevDodavatele.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel12
        '
        Appearance38.ForeColor = System.Drawing.Color.Black
        Appearance38.TextHAlignAsString = "Right"
        Appearance38.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance38.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance38
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel12.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel12.Location = New System.Drawing.Point(17, 460)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(224, 19)
        Me.UltraLabel12.TabIndex = 250
        Me.UltraLabel12.Text = "Nákupní cena u dodavatele:"
        '
        'nmNakupniCena
        '
        Me.nmNakupniCena.Enabled = False
        Me.nmNakupniCena.FormatString = "# ### ##0.00"
        Me.nmNakupniCena.Location = New System.Drawing.Point(247, 460)
        Me.nmNakupniCena.MaskInput = "nnnnnnn.nn"
        Me.nmNakupniCena.Name = "nmNakupniCena"
        Me.nmNakupniCena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmNakupniCena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmNakupniCena.Size = New System.Drawing.Size(100, 21)
        Me.nmNakupniCena.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nmNakupniCena.TabIndex = 19
        Me.nmNakupniCena.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel13
        '
        Appearance41.ForeColor = System.Drawing.Color.Black
        Appearance41.TextHAlignAsString = "Right"
        Appearance41.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance41.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance41
        Me.UltraLabel13.AutoTranslate = True
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel13.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel13.Location = New System.Drawing.Point(17, 418)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(224, 19)
        Me.UltraLabel13.TabIndex = 252
        Me.UltraLabel13.Text = "Značka/výrobce (u dodavatele):"
        '
        'txtZnackaDodavatele
        '
        Me.txtZnackaDodavatele.AccessibleDescription = "Editors"
        Me.txtZnackaDodavatele.AccessibleName = "Editors"
        Appearance20.BackColor = System.Drawing.Color.White
        Appearance20.BackColor2 = System.Drawing.Color.White
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.txtZnackaDodavatele.Appearance = Appearance20
        Me.txtZnackaDodavatele.AutoTranslate = True
        Me.txtZnackaDodavatele.BackColor = System.Drawing.Color.White
        Me.txtZnackaDodavatele.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtZnackaDodavatele.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtZnackaDodavatele.Enabled = False
        Me.txtZnackaDodavatele.Location = New System.Drawing.Point(247, 418)
        Me.txtZnackaDodavatele.MaximumSize = New System.Drawing.Size(822, 0)
        Me.txtZnackaDodavatele.Name = "txtZnackaDodavatele"
        Me.txtZnackaDodavatele.Size = New System.Drawing.Size(237, 19)
        Me.txtZnackaDodavatele.TabIndex = 17
        Me.txtZnackaDodavatele.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena
        '
        Appearance17.ForeColor = System.Drawing.Color.Black
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance17
        Me.lblMena.AutoTranslate = True
        Me.lblMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMena.ForeColor = System.Drawing.Color.Gray
        Me.lblMena.Location = New System.Drawing.Point(350, 460)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Size = New System.Drawing.Size(30, 21)
        Me.lblMena.TabIndex = 253
        Me.lblMena.Text = "CZK"
        '
        'lblMena2
        '
        Appearance35.ForeColor = System.Drawing.Color.Black
        Appearance35.TextHAlignAsString = "Left"
        Appearance35.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance35.TextVAlignAsString = "Middle"
        Me.lblMena2.Appearance = Appearance35
        Me.lblMena2.AutoTranslate = True
        Me.lblMena2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMena2.ForeColor = System.Drawing.Color.Gray
        Me.lblMena2.Location = New System.Drawing.Point(593, 460)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.Size = New System.Drawing.Size(32, 21)
        Me.lblMena2.TabIndex = 255
        Me.lblMena2.Text = "CZK"
        '
        'nmCenaPevna
        '
        Me.nmCenaPevna.Enabled = False
        Me.nmCenaPevna.FormatString = "# ### ##0.00"
        Me.nmCenaPevna.Location = New System.Drawing.Point(492, 460)
        Me.nmCenaPevna.MaskInput = "nnnnnnn.nn"
        Me.nmCenaPevna.Name = "nmCenaPevna"
        Me.nmCenaPevna.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCenaPevna.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCenaPevna.ReadOnly = True
        Me.nmCenaPevna.Size = New System.Drawing.Size(100, 21)
        Me.nmCenaPevna.TabIndex = 15
        Me.nmCenaPevna.TabStop = False
        '
        'nmKurz
        '
        Me.nmKurz.Enabled = False
        Me.nmKurz.FormatString = "#0.0000"
        Me.nmKurz.Location = New System.Drawing.Point(415, 460)
        Me.nmKurz.MaskInput = "nnn.nnnn"
        Me.nmKurz.Name = "nmKurz"
        Me.nmKurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmKurz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmKurz.Size = New System.Drawing.Size(73, 21)
        Me.nmKurz.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nmKurz.TabIndex = 20
        Me.nmKurz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmKurz.TabStop = False
        '
        'UltraLabel15
        '
        Appearance39.ForeColor = System.Drawing.Color.Black
        Appearance39.TextHAlignAsString = "Right"
        Appearance39.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance39.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance39
        Me.UltraLabel15.AutoTranslate = True
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel15.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel15.Location = New System.Drawing.Point(377, 460)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(35, 21)
        Me.UltraLabel15.TabIndex = 257
        Me.UltraLabel15.Text = "Kurz:"
        '
        'chkVypocetCen
        '
        Me.chkVypocetCen.AutoTranslate = True
        Me.chkVypocetCen.Checked = True
        Me.chkVypocetCen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVypocetCen.Enabled = False
        Me.chkVypocetCen.Location = New System.Drawing.Point(247, 485)
        Me.chkVypocetCen.Name = "chkVypocetCen"
        Me.chkVypocetCen.Size = New System.Drawing.Size(345, 22)
        Me.chkVypocetCen.TabIndex = 21
        Me.chkVypocetCen.Tag = "<LS:289#>"
        Me.chkVypocetCen.Text = "Vypočítat maloobchodní ceny"
        '
        'btnGetNazev
        '
        Me.btnGetNazev.AccessibleDescription = "Editors"
        Me.btnGetNazev.AccessibleName = "Editors"
        Me.btnGetNazev.AutoTranslate = True
        Me.btnGetNazev.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnGetNazev.Location = New System.Drawing.Point(247, 222)
        Me.btnGetNazev.Name = "btnGetNazev"
        Me.btnGetNazev.Size = New System.Drawing.Size(378, 25)
        Me.btnGetNazev.TabIndex = 8
        Me.btnGetNazev.TabStop = False
        Me.btnGetNazev.Text = "Vybrat název a zařazení"
        '
        'chkVypocetCenSkupiny
        '
        Me.chkVypocetCenSkupiny.AutoTranslate = True
        Me.chkVypocetCenSkupiny.Enabled = False
        Me.chkVypocetCenSkupiny.Location = New System.Drawing.Point(390, 303)
        Me.chkVypocetCenSkupiny.Name = "chkVypocetCenSkupiny"
        Me.chkVypocetCenSkupiny.Size = New System.Drawing.Size(235, 21)
        Me.chkVypocetCenSkupiny.TabIndex = 12
        Me.chkVypocetCenSkupiny.Tag = ""
        Me.chkVypocetCenSkupiny.Text = "Automaticky vypočítat maloobchodní ceny"
        '
        'lblMenaHlavni1
        '
        Appearance40.ForeColor = System.Drawing.Color.Black
        Appearance40.TextHAlignAsString = "Left"
        Appearance40.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance40.TextVAlignAsString = "Middle"
        Me.lblMenaHlavni1.Appearance = Appearance40
        Me.lblMenaHlavni1.AutoTranslate = True
        Me.lblMenaHlavni1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMenaHlavni1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMenaHlavni1.ForeColor = System.Drawing.Color.Gray
        Me.lblMenaHlavni1.Location = New System.Drawing.Point(350, 257)
        Me.lblMenaHlavni1.Name = "lblMenaHlavni1"
        Me.lblMenaHlavni1.Size = New System.Drawing.Size(30, 21)
        Me.lblMenaHlavni1.TabIndex = 263
        Me.lblMenaHlavni1.Text = "CZK"
        '
        'nmNakupniCenaSkupiny
        '
        Me.nmNakupniCenaSkupiny.FormatString = "# ### ##0.00"
        Me.nmNakupniCenaSkupiny.Location = New System.Drawing.Point(247, 257)
        Me.nmNakupniCenaSkupiny.MaskInput = "nnnnnnn.nn"
        Me.nmNakupniCenaSkupiny.Name = "nmNakupniCenaSkupiny"
        Me.nmNakupniCenaSkupiny.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmNakupniCenaSkupiny.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmNakupniCenaSkupiny.Size = New System.Drawing.Size(100, 21)
        Me.nmNakupniCenaSkupiny.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nmNakupniCenaSkupiny.TabIndex = 9
        Me.nmNakupniCenaSkupiny.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel18
        '
        Appearance43.ForeColor = System.Drawing.Color.Black
        Appearance43.TextHAlignAsString = "Right"
        Appearance43.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance43.TextVAlignAsString = "Middle"
        Me.UltraLabel18.Appearance = Appearance43
        Me.UltraLabel18.AutoTranslate = True
        Me.UltraLabel18.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel18.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel18.Location = New System.Drawing.Point(17, 257)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(224, 19)
        Me.UltraLabel18.TabIndex = 262
        Me.UltraLabel18.Text = "Nákupní/referenční cena (karta skupiny)"
        '
        'nmMOCSkupiny
        '
        Me.nmMOCSkupiny.Enabled = False
        Me.nmMOCSkupiny.FormatString = "# ### ##0.00"
        Me.nmMOCSkupiny.Location = New System.Drawing.Point(247, 303)
        Me.nmMOCSkupiny.MaskInput = "nnnnnnn.nn"
        Me.nmMOCSkupiny.Name = "nmMOCSkupiny"
        Me.nmMOCSkupiny.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmMOCSkupiny.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmMOCSkupiny.Size = New System.Drawing.Size(100, 21)
        Me.nmMOCSkupiny.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nmMOCSkupiny.TabIndex = 11
        Me.nmMOCSkupiny.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel19
        '
        Appearance44.ForeColor = System.Drawing.Color.Black
        Appearance44.TextHAlignAsString = "Right"
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance44.TextVAlignAsString = "Middle"
        Me.UltraLabel19.Appearance = Appearance44
        Me.UltraLabel19.AutoTranslate = True
        Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel19.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel19.Location = New System.Drawing.Point(17, 303)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(224, 19)
        Me.UltraLabel19.TabIndex = 267
        Me.UltraLabel19.Text = "Maloobchodní cena (karta skupiny)"
        '
        'lblMenaHlavni2
        '
        Appearance45.ForeColor = System.Drawing.Color.Black
        Appearance45.TextHAlignAsString = "Left"
        Appearance45.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance45.TextVAlignAsString = "Middle"
        Me.lblMenaHlavni2.Appearance = Appearance45
        Me.lblMenaHlavni2.AutoTranslate = True
        Me.lblMenaHlavni2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMenaHlavni2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMenaHlavni2.ForeColor = System.Drawing.Color.Gray
        Me.lblMenaHlavni2.Location = New System.Drawing.Point(350, 303)
        Me.lblMenaHlavni2.Name = "lblMenaHlavni2"
        Me.lblMenaHlavni2.Size = New System.Drawing.Size(30, 21)
        Me.lblMenaHlavni2.TabIndex = 268
        Me.lblMenaHlavni2.Text = "CZK"
        '
        'UltraLabel14
        '
        Appearance46.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance46.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel14.Appearance = Appearance46
        Me.UltraLabel14.AutoTranslate = True
        Me.UltraLabel14.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel14.Location = New System.Drawing.Point(43, 340)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(550, 1)
        Me.UltraLabel14.TabIndex = 269
        Me.UltraLabel14.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel14.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblInfo
        '
        Appearance50.ForeColor = System.Drawing.Color.Black
        Appearance50.Image = My.Resources.Resources.Info_16
        Appearance50.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance50.TextHAlignAsString = "Left"
        Appearance50.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance50.TextVAlignAsString = "Top"
        Me.lblInfo.Appearance = Appearance50
        Me.lblInfo.AutoTranslate = True
        Me.lblInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblInfo.Location = New System.Drawing.Point(245, 510)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(345, 39)
        Me.lblInfo.TabIndex = 22
        Me.lblInfo.Text = "Tento dodavatel se řídí globální cenovou politikou (přebírá cenu s karty skupiny/ka" & _
            "talogové karty). Není potřeba pro něj vytvářet prodejní ceny."
        '
        'nmMarzeSkupiny
        '
        Me.nmMarzeSkupiny.FormatString = "# ### ##0.00"
        Me.nmMarzeSkupiny.Location = New System.Drawing.Point(247, 280)
        Me.nmMarzeSkupiny.MaskInput = "nnnnnnn.nn"
        Me.nmMarzeSkupiny.Name = "nmMarzeSkupiny"
        Me.nmMarzeSkupiny.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmMarzeSkupiny.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmMarzeSkupiny.Size = New System.Drawing.Size(100, 21)
        Me.nmMarzeSkupiny.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nmMarzeSkupiny.TabIndex = 10
        Me.nmMarzeSkupiny.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel16
        '
        Appearance49.ForeColor = System.Drawing.Color.Black
        Appearance49.TextHAlignAsString = "Right"
        Appearance49.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance49.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance49
        Me.UltraLabel16.AutoTranslate = True
        Me.UltraLabel16.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel16.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel16.Location = New System.Drawing.Point(17, 280)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(224, 19)
        Me.UltraLabel16.TabIndex = 272
        Me.UltraLabel16.Text = "Marže"
        '
        'UltraLabel17
        '
        Appearance22.ForeColor = System.Drawing.Color.Black
        Appearance22.TextHAlignAsString = "Left"
        Appearance22.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance22
        Me.UltraLabel17.AutoTranslate = True
        Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel17.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel17.Location = New System.Drawing.Point(353, 280)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(30, 21)
        Me.UltraLabel17.TabIndex = 273
        Me.UltraLabel17.Text = "%"
        '
        'UltraLabel20
        '
        Appearance23.ForeColor = System.Drawing.Color.Black
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance23.TextVAlignAsString = "Middle"
        Me.UltraLabel20.Appearance = Appearance23
        Me.UltraLabel20.AutoTranslate = True
        Me.UltraLabel20.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel20.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel20.Location = New System.Drawing.Point(167, 574)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(77, 21)
        Me.UltraLabel20.TabIndex = 275
        Me.UltraLabel20.Text = "Minimum:"
        '
        'nmMin
        '
        Me.nmMin.Enabled = False
        Me.nmMin.FormatString = "#0.00"
        Me.nmMin.Location = New System.Drawing.Point(247, 574)
        Me.nmMin.MaskInput = "nnn.nn"
        Me.nmMin.Name = "nmMin"
        Me.nmMin.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmMin.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmMin.Size = New System.Drawing.Size(73, 21)
        Me.nmMin.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nmMin.TabIndex = 23
        Me.nmMin.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel21
        '
        Appearance47.ForeColor = System.Drawing.Color.Black
        Appearance47.TextHAlignAsString = "Right"
        Appearance47.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance47.TextVAlignAsString = "Middle"
        Me.UltraLabel21.Appearance = Appearance47
        Me.UltraLabel21.AutoTranslate = True
        Me.UltraLabel21.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel21.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel21.Location = New System.Drawing.Point(325, 574)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(59, 21)
        Me.UltraLabel21.TabIndex = 277
        Me.UltraLabel21.Text = "Maximum:"
        '
        'nmMax
        '
        Me.nmMax.Enabled = False
        Me.nmMax.FormatString = "#0.00"
        Me.nmMax.Location = New System.Drawing.Point(390, 574)
        Me.nmMax.MaskInput = "nnn.nn"
        Me.nmMax.MinValue = 0.0R
        Me.nmMax.Name = "nmMax"
        Me.nmMax.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmMax.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmMax.Size = New System.Drawing.Size(73, 21)
        Me.nmMax.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nmMax.TabIndex = 24
        Me.nmMax.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel22
        '
        Appearance48.ForeColor = System.Drawing.Color.Black
        Appearance48.Image = My.Resources.Resources.Info_16
        Appearance48.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance48.TextHAlignAsString = "Left"
        Appearance48.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance48.TextVAlignAsString = "Middle"
        Me.UltraLabel22.Appearance = Appearance48
        Me.UltraLabel22.AutoTranslate = True
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel22.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel22.Location = New System.Drawing.Point(469, 574)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(156, 21)
        Me.UltraLabel22.TabIndex = 278
        Me.UltraLabel22.Text = "Na aktuálním skladu"
        '
        'txtPrefix
        '
        Me.txtPrefix.AccessibleDescription = "Editors"
        Me.txtPrefix.AccessibleName = "Editors"
        Appearance21.BackColor = System.Drawing.Color.White
        Appearance21.BackColor2 = System.Drawing.Color.White
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.txtPrefix.Appearance = Appearance21
        Me.txtPrefix.AutoTranslate = True
        Me.txtPrefix.BackColor = System.Drawing.Color.White
        Me.txtPrefix.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPrefix.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtPrefix.Location = New System.Drawing.Point(247, 397)
        Me.txtPrefix.MaximumSize = New System.Drawing.Size(822, 0)
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.Size = New System.Drawing.Size(44, 19)
        Me.txtPrefix.TabIndex = 15
        Me.txtPrefix.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnReCalc
        '
        Me.btnReCalc.AccessibleDescription = "Editors"
        Me.btnReCalc.AccessibleName = "Editors"
        Me.btnReCalc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReCalc.AutoTranslate = True
        Me.btnReCalc.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnReCalc.Enabled = False
        Me.btnReCalc.Location = New System.Drawing.Point(528, 272)
        Me.btnReCalc.Name = "btnReCalc"
        Me.btnReCalc.Size = New System.Drawing.Size(97, 25)
        Me.btnReCalc.TabIndex = 279
        Me.btnReCalc.Tag = ""
        Me.btnReCalc.Text = "Přepočítat"
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.AutoTranslate = True
        Me.IxlezaCaption1.Caption = "Nová karta"
        Me.IxlezaCaption1.DateFrom = New Date(2016, 6, 3, 14, 53, 44, 289)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2016, 6, 3, 14, 53, 44, 289)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.Men
        Me.IxlezaCaption1.Description = "Rychlé vytvoření nové karty skupiny (produktu)"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.Resources.Software_Box_Vista_White_Add
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = "text"
        Me.IxlezaCaption1.Size = New System.Drawing.Size(680, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.[Today]
        Me.IxlezaCaption1.TabIndex = 0
        Me.IxlezaCaption1.TabStop = False
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum._5000
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = False
        Me.IxlezaCaption1.ViewDateCheck = False
        Me.IxlezaCaption1.ViewFormControlButtons = False
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = False
        Me.IxlezaCaption1.ViewSearchOptions = False
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'frmAddGroup_Fast
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(680, 654)
        Me.Controls.Add(Me.btnReCalc)
        Me.Controls.Add(Me.txtPrefix)
        Me.Controls.Add(Me.UltraLabel22)
        Me.Controls.Add(Me.UltraLabel21)
        Me.Controls.Add(Me.nmMax)
        Me.Controls.Add(Me.UltraLabel20)
        Me.Controls.Add(Me.nmMin)
        Me.Controls.Add(Me.UltraLabel17)
        Me.Controls.Add(Me.nmMarzeSkupiny)
        Me.Controls.Add(Me.UltraLabel16)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.UltraLabel14)
        Me.Controls.Add(Me.lblMenaHlavni2)
        Me.Controls.Add(Me.nmMOCSkupiny)
        Me.Controls.Add(Me.UltraLabel19)
        Me.Controls.Add(Me.chkVypocetCenSkupiny)
        Me.Controls.Add(Me.lblMenaHlavni1)
        Me.Controls.Add(Me.nmNakupniCenaSkupiny)
        Me.Controls.Add(Me.UltraLabel18)
        Me.Controls.Add(Me.btnGetNazev)
        Me.Controls.Add(Me.chkVypocetCen)
        Me.Controls.Add(Me.UltraLabel15)
        Me.Controls.Add(Me.nmKurz)
        Me.Controls.Add(Me.lblMena2)
        Me.Controls.Add(Me.nmCenaPevna)
        Me.Controls.Add(Me.lblMena)
        Me.Controls.Add(Me.UltraLabel13)
        Me.Controls.Add(Me.txtZnackaDodavatele)
        Me.Controls.Add(Me.nmNakupniCena)
        Me.Controls.Add(Me.UltraLabel12)
        Me.Controls.Add(Me.UltraLabel11)
        Me.Controls.Add(Me.txtNazevDodavatele)
        Me.Controls.Add(Me.cboDodavatel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.chkKartaProduktu)
        Me.Controls.Add(Me.UltraLabel9)
        Me.Controls.Add(Me.txtCisloDodavatele)
        Me.Controls.Add(Me.UltraLabel8)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.Controls.Add(Me.UltraLabel7)
        Me.Controls.Add(Me.UltraLabel6)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.cboProdSkupina)
        Me.Controls.Add(Me.cboProdPodskupina)
        Me.Controls.Add(Me.cboSortiment)
        Me.Controls.Add(Me.cboNazev)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.txtTecDocBrandID)
        Me.Controls.Add(Me.cboZnacka)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.txtTecDocKod)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TxtSkupina)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAddGroup_Fast"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nová karta skupiny/produktu (rychlé vytvoření)"
        CType(Me.TxtSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTecDocKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboZnacka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTecDocBrandID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSortiment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboProdPodskupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboProdSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCisloDodavatele, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkKartaProduktu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.chkUzamknoutCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOpen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNazevDodavatele, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmNakupniCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZnackaDodavatele, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCenaPevna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmKurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVypocetCen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVypocetCenSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmNakupniCenaSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMOCSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMarzeSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
