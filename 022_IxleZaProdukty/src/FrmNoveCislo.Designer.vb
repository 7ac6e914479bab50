Partial Class FrmNoveCislo
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Synaptic_Produkty_Cisla1 As IxleZa.Produkty.Synaptic_Produkty_Cisla
    Friend WithEvents tbWizard As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents BtnNext As Ixleza.Controls.IStandardButton
    Public WithEvents BtnPrev As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents FrmNoveCislo_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents optZadatCisloRucne As Ixleza.Controls.IStandardOption
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents TxtKodZbozi As Ixleza.Controls.ITextEditor
    Friend WithEvents OptZadatCislozRady As Ixleza.Controls.IStandardOption
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtTecDocBrand As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents lblStepInfo As Ixleza.Controls.ILabel
    Friend WithEvents CtlNazvy1 As Core.NETCore.Produkty.Nazvy.ctlNazvy
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents txtMinicrossName As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtMinicrossNum As Ixleza.Controls.ITextEditor
    Friend WithEvents lblDodavatel As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents lblNewCardInfo As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents nmNakupniCena As Ixleza.Controls.INumericEditor
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblMena As Ixleza.Controls.ILabel
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents txtFindSupplier As Ixleza.Controls.ITextEditor
    Friend WithEvents ChkOtevrit As Ixleza.Controls.IStandardCheckBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtTecDocBrand = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.OptZadatCislozRady = New Ixleza.Controls.IStandardOption()
        Me.optZadatCisloRucne = New Ixleza.Controls.IStandardOption()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.TxtKodZbozi = New Ixleza.Controls.ITextEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.lblMena = New Ixleza.Controls.ILabel()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.nmNakupniCena = New Ixleza.Controls.INumericEditor()
        Me.lblDodavatel = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.txtMinicrossName = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.txtMinicrossNum = New Ixleza.Controls.ITextEditor()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ChkOtevrit = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.tbWizard = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnNext = New Ixleza.Controls.IStandardButton()
        Me.BtnPrev = New Ixleza.Controls.IStandardButton()
        Me.FrmNoveCislo_Fill_Panel = New System.Windows.Forms.Panel()
        Me.lblStepInfo = New Ixleza.Controls.ILabel()
        Me.lblNewCardInfo = New Ixleza.Controls.ILabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.txtFindSupplier = New Ixleza.Controls.ITextEditor()
        Me.Synaptic_Produkty_Cisla1 = New IxleZa.Produkty.Synaptic_Produkty_Cisla()
        Me.CtlNazvy1 = New Core.NETCore.Produkty.Nazvy.ctlNazvy()
        Me.IxlezaCaption1 = New Core.IxlezaCaption()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.txtTecDocBrand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.TxtKodZbozi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.nmNakupniCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMinicrossName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMinicrossNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.ChkOtevrit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbWizard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbWizard.SuspendLayout()
        Me.FrmNoveCislo_Fill_Panel.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.txtFindSupplier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.txtTecDocBrand)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(655, 339)
        '
        'txtTecDocBrand
        '
        Me.txtTecDocBrand.AccessibleDescription = "Editors"
        Me.txtTecDocBrand.AccessibleName = "Editors"
        Me.txtTecDocBrand.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Me.txtTecDocBrand.Appearance = Appearance1
        Me.txtTecDocBrand.BackColor = System.Drawing.Color.White
        Me.txtTecDocBrand.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.TextHAlignAsString = "Center"
        EditorButton1.Appearance = Appearance2
        EditorButton1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        EditorButton1.Key = "Get"
        EditorButton1.Text = "..."
        EditorButton1.Width = 20
        Me.txtTecDocBrand.ButtonsRight.Add(EditorButton1)
        Me.txtTecDocBrand.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtTecDocBrand.Location = New System.Drawing.Point(214, 140)
        Me.txtTecDocBrand.MaximumSize = New System.Drawing.Size(470, 0)
        Me.txtTecDocBrand.MaxLength = 80
        Me.txtTecDocBrand.Name = "txtTecDocBrand"
        Me.txtTecDocBrand.Size = New System.Drawing.Size(361, 19)
        Me.txtTecDocBrand.StyleLibraryName = "c:\ixleza\ixleza.client\bin\Ixleza_default.isl"
        Me.txtTecDocBrand.TabIndex = 0
        Me.txtTecDocBrand.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance3
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel4.Location = New System.Drawing.Point(14, 140)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(194, 19)
        Me.UltraLabel4.TabIndex = 0
        Me.UltraLabel4.Tag = "<LS:705#>"
        Me.UltraLabel4.Text = "Výrobce/značka (TecDoc) :"
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl5.Controls.Add(Me.OptZadatCislozRady)
        Me.UltraTabPageControl5.Controls.Add(Me.optZadatCisloRucne)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(655, 339)
        '
        'UltraLabel6
        '
        Appearance4.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel6.Appearance = Appearance4
        Me.UltraLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(127, 192)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(316, 44)
        Me.UltraLabel6.TabIndex = 365
        Me.UltraLabel6.Text = "Umožňuje vybrat číslo nové karty ze seznamu předdefinovaných čísel."
        '
        'UltraLabel5
        '
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel5.Appearance = Appearance5
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(127, 107)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(316, 44)
        Me.UltraLabel5.TabIndex = 364
        Me.UltraLabel5.Text = "Umožňuje zadat číslo nové karty ručně."
        '
        'OptZadatCislozRady
        '
        Me.OptZadatCislozRady.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptZadatCislozRady.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.OptZadatCislozRady.Location = New System.Drawing.Point(112, 161)
        Me.OptZadatCislozRady.Name = "OptZadatCislozRady"
        Me.OptZadatCislozRady.Size = New System.Drawing.Size(406, 25)
        Me.OptZadatCislozRady.TabIndex = 1
        Me.OptZadatCislozRady.Text = "Vybrat číslo se seznamu předdefinovaných čísel"
        Me.OptZadatCislozRady.UseVisualStyleBackColor = True
        '
        'optZadatCisloRucne
        '
        Me.optZadatCisloRucne.Checked = True
        Me.optZadatCisloRucne.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.optZadatCisloRucne.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optZadatCisloRucne.Location = New System.Drawing.Point(112, 76)
        Me.optZadatCisloRucne.Name = "optZadatCisloRucne"
        Me.optZadatCisloRucne.Size = New System.Drawing.Size(406, 25)
        Me.optZadatCisloRucne.TabIndex = 0
        Me.optZadatCisloRucne.TabStop = True
        Me.optZadatCisloRucne.Text = "Zadat číslo skupiny ručně"
        Me.optZadatCisloRucne.UseVisualStyleBackColor = True
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl7.Controls.Add(Me.TxtKodZbozi)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(655, 339)
        '
        'UltraLabel8
        '
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance6
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(145, 135)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(132, 19)
        Me.UltraLabel8.TabIndex = 338
        Me.UltraLabel8.Text = "Číslo skupiny (karty)  :"
        '
        'TxtKodZbozi
        '
        Me.TxtKodZbozi.AccessibleDescription = "Editors"
        Me.TxtKodZbozi.AccessibleName = "Editors"
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BackColor2 = System.Drawing.Color.White
        Appearance7.FontData.Name = "Tahoma"
        Me.TxtKodZbozi.Appearance = Appearance7
        Me.TxtKodZbozi.AutoSize = False
        Me.TxtKodZbozi.BackColor = System.Drawing.Color.White
        Me.TxtKodZbozi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtKodZbozi.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKodZbozi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TxtKodZbozi.Location = New System.Drawing.Point(283, 135)
        Me.TxtKodZbozi.MaxLength = 20
        Me.TxtKodZbozi.Name = "TxtKodZbozi"
        Me.TxtKodZbozi.Size = New System.Drawing.Size(218, 20)
        Me.TxtKodZbozi.StyleLibraryName = "c:\ixleza\ixleza.client\bin\Ixleza_default.isl"
        Me.TxtKodZbozi.TabIndex = 0
        Me.TxtKodZbozi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Synaptic_Produkty_Cisla1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(655, 339)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.CtlNazvy1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(655, 339)
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.txtFindSupplier)
        Me.UltraTabPageControl6.Controls.Add(Me.ListView1)
        Me.UltraTabPageControl6.Controls.Add(Me.lblMena)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl6.Controls.Add(Me.nmNakupniCena)
        Me.UltraTabPageControl6.Controls.Add(Me.lblDodavatel)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl6.Controls.Add(Me.txtMinicrossName)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl6.Controls.Add(Me.txtMinicrossNum)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(655, 339)
        '
        'ListView1
        '
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView1.CheckBoxes = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(0, 26)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(655, 193)
        Me.ListView1.TabIndex = 2
        Me.ListView1.TabStop = False
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Název dodavatele"
        Me.ColumnHeader1.Width = 250
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Objednací číslo (minicross)"
        Me.ColumnHeader2.Width = 140
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Objednací název (minicross)"
        Me.ColumnHeader3.Width = 150
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Nákupní cena"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 80
        '
        'lblMena
        '
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance8
        Me.lblMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMena.ForeColor = System.Drawing.Color.Gray
        Me.lblMena.Location = New System.Drawing.Point(601, 251)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Size = New System.Drawing.Size(32, 19)
        Me.lblMena.TabIndex = 10
        Me.lblMena.Text = "----"
        '
        'UltraLabel9
        '
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance9
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel9.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel9.Location = New System.Drawing.Point(379, 251)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(122, 19)
        Me.UltraLabel9.TabIndex = 9
        Me.UltraLabel9.Text = "Nákupní cena :"
        '
        'nmNakupniCena
        '
        Appearance10.BorderColor = System.Drawing.Color.Gray
        Me.nmNakupniCena.Appearance = Appearance10
        Me.nmNakupniCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmNakupniCena.FormatString = "## ### ##0.00"
        Me.nmNakupniCena.Location = New System.Drawing.Point(507, 251)
        Me.nmNakupniCena.MaskInput = "nnnnnnnn.nn"
        Me.nmNakupniCena.Name = "nmNakupniCena"
        Me.nmNakupniCena.PromptChar = " "c
        Me.nmNakupniCena.Size = New System.Drawing.Size(88, 19)
        Me.nmNakupniCena.TabIndex = 3
        Me.nmNakupniCena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblDodavatel
        '
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblDodavatel.Appearance = Appearance11
        Me.lblDodavatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDodavatel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDodavatel.ForeColor = System.Drawing.Color.Gray
        Me.lblDodavatel.Location = New System.Drawing.Point(196, 225)
        Me.lblDodavatel.Name = "lblDodavatel"
        Me.lblDodavatel.Size = New System.Drawing.Size(437, 19)
        Me.lblDodavatel.TabIndex = 8
        Me.lblDodavatel.Text = "Objednací číslo (minicross)  :"
        '
        'UltraLabel3
        '
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance12
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(16, 225)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(174, 19)
        Me.UltraLabel3.TabIndex = 7
        Me.UltraLabel3.Text = "Dodavatel  :"
        '
        'UltraLabel2
        '
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance13
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(16, 275)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(174, 19)
        Me.UltraLabel2.TabIndex = 6
        Me.UltraLabel2.Text = "Objednací název (minicross)  :"
        '
        'txtMinicrossName
        '
        Me.txtMinicrossName.AccessibleDescription = "Editors"
        Me.txtMinicrossName.AccessibleName = "Editors"
        Appearance14.BackColor = System.Drawing.Color.White
        Appearance14.BackColor2 = System.Drawing.Color.White
        Appearance14.FontData.Name = "Tahoma"
        Me.txtMinicrossName.Appearance = Appearance14
        Me.txtMinicrossName.AutoSize = False
        Me.txtMinicrossName.BackColor = System.Drawing.Color.White
        Me.txtMinicrossName.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtMinicrossName.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMinicrossName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtMinicrossName.Location = New System.Drawing.Point(196, 275)
        Me.txtMinicrossName.MaxLength = 60
        Me.txtMinicrossName.Name = "txtMinicrossName"
        Me.txtMinicrossName.Size = New System.Drawing.Size(437, 20)
        Me.txtMinicrossName.StyleLibraryName = "c:\ixleza\ixleza.client\bin\Ixleza_default.isl"
        Me.txtMinicrossName.TabIndex = 4
        Me.txtMinicrossName.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance15.ForeColor = System.Drawing.Color.Black
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance15
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(16, 250)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(174, 19)
        Me.UltraLabel1.TabIndex = 5
        Me.UltraLabel1.Text = "Objednací číslo (minicross)  :"
        '
        'txtMinicrossNum
        '
        Me.txtMinicrossNum.AccessibleDescription = "Editors"
        Me.txtMinicrossNum.AccessibleName = "Editors"
        Appearance16.BackColor = System.Drawing.Color.White
        Appearance16.BackColor2 = System.Drawing.Color.White
        Appearance16.FontData.Name = "Tahoma"
        Me.txtMinicrossNum.Appearance = Appearance16
        Me.txtMinicrossNum.AutoSize = False
        Me.txtMinicrossNum.BackColor = System.Drawing.Color.White
        Me.txtMinicrossNum.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtMinicrossNum.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMinicrossNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtMinicrossNum.Location = New System.Drawing.Point(196, 250)
        Me.txtMinicrossNum.MaxLength = 25
        Me.txtMinicrossNum.Name = "txtMinicrossNum"
        Me.txtMinicrossNum.Size = New System.Drawing.Size(161, 20)
        Me.txtMinicrossNum.StyleLibraryName = "c:\ixleza\ixleza.client\bin\Ixleza_default.isl"
        Me.txtMinicrossNum.TabIndex = 2
        Me.txtMinicrossNum.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.ChkOtevrit)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(655, 339)
        '
        'ChkOtevrit
        '
        Me.ChkOtevrit.Location = New System.Drawing.Point(181, 136)
        Me.ChkOtevrit.Name = "ChkOtevrit"
        Me.ChkOtevrit.Size = New System.Drawing.Size(293, 18)
        Me.ChkOtevrit.TabIndex = 0
        Me.ChkOtevrit.Text = "Otevřít vytvořenou kartu skupiny produktů"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(649, 311)
        '
        'tbWizard
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.tbWizard.Appearance = Appearance17
        Me.tbWizard.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbWizard.Controls.Add(Me.UltraTabPageControl1)
        Me.tbWizard.Controls.Add(Me.UltraTabPageControl2)
        Me.tbWizard.Controls.Add(Me.UltraTabPageControl4)
        Me.tbWizard.Controls.Add(Me.UltraTabPageControl6)
        Me.tbWizard.Controls.Add(Me.UltraTabPageControl5)
        Me.tbWizard.Controls.Add(Me.UltraTabPageControl7)
        Me.tbWizard.Controls.Add(Me.UltraTabPageControl8)
        Me.tbWizard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbWizard.Location = New System.Drawing.Point(15, 37)
        Me.tbWizard.Name = "tbWizard"
        Me.tbWizard.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbWizard.Size = New System.Drawing.Size(655, 339)
        Me.tbWizard.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.tbWizard.TabIndex = 0
        UltraTab1.TabPage = Me.UltraTabPageControl8
        UltraTab1.Text = "1. Výběr výrobce/značky (krok 1 ze 6)"
        UltraTab2.TabPage = Me.UltraTabPageControl5
        UltraTab2.Text = "2. Zbůsob vytvoření čísla skupiny (krok 2 ze 6)"
        UltraTab3.TabPage = Me.UltraTabPageControl7
        UltraTab3.Text = "3. Číslo skupiny (krok 3 ze 6)"
        UltraTab4.TabPage = Me.UltraTabPageControl1
        UltraTab4.Text = "3. Výběr nového skladového čísla  (krok 3 ze 6)"
        UltraTab5.TabPage = Me.UltraTabPageControl2
        UltraTab5.Text = "4. Výběr názvu nové karty  (krok 4 ze 6)"
        UltraTab6.TabPage = Me.UltraTabPageControl6
        UltraTab6.Text = "5. Výběr dodavatelů pro vytvoření podkaret (krok 5 z 6)"
        UltraTab7.TabPage = Me.UltraTabPageControl4
        UltraTab7.Text = "6. Dokončení  (krok 6 ze 6)"
        Me.tbWizard.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7})
        Me.tbWizard.TabStop = False
        Me.tbWizard.UseAppStyling = False
        Me.tbWizard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(655, 339)
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(603, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 277
        Me.BtnStorno.Tag = "<LS:709#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.Image = My.Resources.GoRightEnd_16
        Me.BtnOK.Appearance = Appearance18
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(525, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 276
        Me.BtnOK.Tag = "<LS:708#>"
        Me.BtnOK.Text = "Dokončit"
        '
        'BtnNext
        '
        Me.BtnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.Image = My.Resources.GoRight_16
        Me.BtnNext.Appearance = Appearance19
        Me.BtnNext.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnNext.ForeColor = System.Drawing.Color.Black
        Me.BtnNext.Location = New System.Drawing.Point(447, 9)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.ShowOutline = False
        Me.BtnNext.Size = New System.Drawing.Size(72, 25)
        Me.BtnNext.TabIndex = 0
        Me.BtnNext.Tag = "<LS:707#>"
        Me.BtnNext.Text = "Další"
        '
        'BtnPrev
        '
        Me.BtnPrev.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance20.Image = My.Resources.GoLeft_16
        Me.BtnPrev.Appearance = Appearance20
        Me.BtnPrev.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnPrev.ForeColor = System.Drawing.Color.Black
        Me.BtnPrev.Location = New System.Drawing.Point(369, 9)
        Me.BtnPrev.Name = "BtnPrev"
        Me.BtnPrev.ShowOutline = False
        Me.BtnPrev.Size = New System.Drawing.Size(72, 25)
        Me.BtnPrev.TabIndex = 349
        Me.BtnPrev.Tag = "<LS:706#>"
        Me.BtnPrev.Text = "Zpět"
        '
        'FrmNoveCislo_Fill_Panel
        '
        Me.FrmNoveCislo_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.FrmNoveCislo_Fill_Panel.Controls.Add(Me.tbWizard)
        Me.FrmNoveCislo_Fill_Panel.Controls.Add(Me.lblStepInfo)
        Me.FrmNoveCislo_Fill_Panel.Controls.Add(Me.lblNewCardInfo)
        Me.FrmNoveCislo_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmNoveCislo_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmNoveCislo_Fill_Panel.Location = New System.Drawing.Point(0, 48)
        Me.FrmNoveCislo_Fill_Panel.Name = "FrmNoveCislo_Fill_Panel"
        Me.FrmNoveCislo_Fill_Panel.Padding = New System.Windows.Forms.Padding(15)
        Me.FrmNoveCislo_Fill_Panel.Size = New System.Drawing.Size(685, 431)
        Me.FrmNoveCislo_Fill_Panel.TabIndex = 0
        '
        'lblStepInfo
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.FontData.Name = "Tahoma"
        Appearance21.TextHAlignAsString = "Left"
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblStepInfo.Appearance = Appearance21
        Me.lblStepInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblStepInfo.Location = New System.Drawing.Point(15, 15)
        Me.lblStepInfo.Name = "lblStepInfo"
        Me.lblStepInfo.Size = New System.Drawing.Size(655, 22)
        Me.lblStepInfo.TabIndex = 348
        Me.lblStepInfo.Text = "UltraLabel1"
        '
        'lblNewCardInfo
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.FontData.Name = "Tahoma"
        Appearance22.Image = My.Resources.Info_32
        Appearance22.TextHAlignAsString = "Center"
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblNewCardInfo.Appearance = Appearance22
        Me.lblNewCardInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblNewCardInfo.ImageSize = New System.Drawing.Size(32, 32)
        Me.lblNewCardInfo.Location = New System.Drawing.Point(15, 376)
        Me.lblNewCardInfo.Name = "lblNewCardInfo"
        Me.lblNewCardInfo.Size = New System.Drawing.Size(655, 40)
        Me.lblNewCardInfo.TabIndex = 0
        Me.lblNewCardInfo.Text = "UltraLabel1"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.BtnPrev)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnNext)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 479)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(685, 44)
        Me.Panel6.TabIndex = 428
        '
        'UltraLabel7
        '
        Appearance23.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance23.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance23.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel7.Appearance = Appearance23
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(685, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtFindSupplier
        '
        Me.txtFindSupplier.AccessibleDescription = "Editors"
        Me.txtFindSupplier.AccessibleName = "Editors"
        Appearance24.BackColor = System.Drawing.Color.White
        Appearance24.BackColor2 = System.Drawing.Color.White
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Appearance24.Image = My.Resources.Find_16
        Me.txtFindSupplier.Appearance = Appearance24
        Me.txtFindSupplier.BackColor = System.Drawing.Color.White
        Me.txtFindSupplier.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtFindSupplier.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtFindSupplier.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtFindSupplier.Location = New System.Drawing.Point(0, 0)
        Me.txtFindSupplier.Name = "txtFindSupplier"
        Me.txtFindSupplier.NullText = "Zde vepište název hledaného dodavatele nebo jeho část..."
        Appearance25.FontData.ItalicAsString = "True"
        Appearance25.FontData.Name = "Tahoma"
        Appearance25.ForeColor = System.Drawing.Color.DarkGray
        Me.txtFindSupplier.NullTextAppearance = Appearance25
        Me.txtFindSupplier.Size = New System.Drawing.Size(655, 20)
        Me.txtFindSupplier.TabIndex = 0
        Me.txtFindSupplier.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Synaptic_Produkty_Cisla1
        '
        Me.Synaptic_Produkty_Cisla1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Produkty_Cisla1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Produkty_Cisla1.Name = "Synaptic_Produkty_Cisla1"
        Me.Synaptic_Produkty_Cisla1.Size = New System.Drawing.Size(655, 339)
        Me.Synaptic_Produkty_Cisla1.TabIndex = 0
        '
        'CtlNazvy1
        '
        Me.CtlNazvy1.BackColor = System.Drawing.SystemColors.Control
        Me.CtlNazvy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlNazvy1.Location = New System.Drawing.Point(0, 0)
        Me.CtlNazvy1.Name = "CtlNazvy1"
        Me.CtlNazvy1.Size = New System.Drawing.Size(655, 339)
        Me.CtlNazvy1.TabIndex = 0
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.Caption = "Nová karta skupiny"
        Me.IxlezaCaption1.DateFrom = New Date(2012, 10, 26, 10, 17, 59, 455)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2012, 10, 26, 10, 17, 59, 455)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = CType(3, Core.Enums.MetodaHledani)
        Me.IxlezaCaption1.Description = "Průvodze zavedením nové karty skupiny"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.Software_Box_Vista_White_Add
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(685, 48)
        Me.IxlezaCaption1.StartDateRange = CType(1, Core.IxlezaCaption.StartDateRanges)
        Me.IxlezaCaption1.TabIndex = 429
        Me.IxlezaCaption1.TOPValue = CType(5000, Core.IxlezaCaption.TopSelectEnum)
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = False
        Me.IxlezaCaption1.ViewDateCheck = False
        Me.IxlezaCaption1.ViewFormControlButtons = True
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = False
        Me.IxlezaCaption1.ViewSearchOptions = False
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'FrmNoveCislo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(685, 523)
        Me.Controls.Add(Me.FrmNoveCislo_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmNoveCislo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:704#>"
        Me.Text = "Průvodce - Vytvoření nové karty produktu"
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        CType(Me.txtTecDocBrand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.TxtKodZbozi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        CType(Me.nmNakupniCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMinicrossName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMinicrossNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.ChkOtevrit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbWizard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbWizard.ResumeLayout(False)
        Me.FrmNoveCislo_Fill_Panel.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.txtFindSupplier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
