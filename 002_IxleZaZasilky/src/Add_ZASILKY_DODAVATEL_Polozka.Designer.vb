Partial Class Add_ZASILKY_DODAVATEL_Polozka
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Add_ZASILKY_DODAVATEL_Polozka_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_ZASILKY_DODAVATEL_Polozka))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Polozka_Minicross1 = New Core.ctlMinicrossItem()
        Me.Polozka_Produkt1 = New Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.TxtBalik = New Ixleza.Controls.ITextEditor()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.nm_Bezduvodne = New Ixleza.Controls.INumericEditor()
        Me.LblMJ_6 = New Ixleza.Controls.ILabel()
        Me.Opt_Bezduvodne = New Ixleza.Controls.IStandardOption()
        Me.BtnDoklad = New Ixleza.Controls.IStandardButton()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.LblDoklad = New Ixleza.Controls.ILabel()
        Me.LblPopisZavady = New Ixleza.Controls.ILabel()
        Me.nm_JinaCena = New Ixleza.Controls.INumericEditor()
        Me.LblMJ_3 = New Ixleza.Controls.ILabel()
        Me.Opt_JinaCena = New Ixleza.Controls.IStandardOption()
        Me.LblMJ_5 = New Ixleza.Controls.ILabel()
        Me.LblMJ_4 = New Ixleza.Controls.ILabel()
        Me.nm_Navic = New Ixleza.Controls.INumericEditor()
        Me.LblMJ_2 = New Ixleza.Controls.ILabel()
        Me.nm_Neobjednano = New Ixleza.Controls.INumericEditor()
        Me.LblMJ_1 = New Ixleza.Controls.ILabel()
        Me.Opt_Navic = New Ixleza.Controls.IStandardOption()
        Me.Opt_Nobjednano = New Ixleza.Controls.IStandardOption()
        Me.nm_Reklamace = New Ixleza.Controls.ILabel()
        Me.nm_Poskozene = New Ixleza.Controls.ILabel()
        Me.Opt_Reklamace = New Ixleza.Controls.IStandardOption()
        Me.Opt_Poskozeno = New Ixleza.Controls.IStandardOption()
        Me.BtnReklamace = New Ixleza.Controls.IStandardButton()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.LblReklamace = New Ixleza.Controls.ILabel()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabControl2 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabControl3 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Add_ZASILKY_DODAVATEL_Polozka_Fill_Panel = New System.Windows.Forms.Panel()
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.TxtBalik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Bezduvodne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_JinaCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Navic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Neobjednano, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        CType(Me.UltraTabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl3.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_ZASILKY_DODAVATEL_Polozka_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl1.Controls.Add(Me.Polozka_Minicross1)
        Me.UltraTabPageControl1.Controls.Add(Me.Polozka_Produkt1)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(600, 49)
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(600, 1)
        Me.Panel2.TabIndex = 113
        '
        'Polozka_Minicross1
        '
        Me.Polozka_Minicross1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Polozka_Minicross1.Location = New System.Drawing.Point(0, 26)
        Me.Polozka_Minicross1.Name = "Polozka_Minicross1"
        Me.Polozka_Minicross1.Size = New System.Drawing.Size(600, 22)
        Me.Polozka_Minicross1.TabIndex = 111
        '
        'Polozka_Produkt1
        '
        Me.Polozka_Produkt1.BackColor = System.Drawing.Color.Transparent
        Me.Polozka_Produkt1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Polozka_Produkt1.ForeColor = System.Drawing.Color.Crimson
        Me.Polozka_Produkt1.GetPodprodukt = False
        Me.Polozka_Produkt1.HledatProdukty = False
        Me.Polozka_Produkt1.IDDodavatel = -1
        Me.Polozka_Produkt1.IDPodprodukt = -1
        Me.Polozka_Produkt1.IDSklad = -1
        Me.Polozka_Produkt1.IDSkupina = -1
        Me.Polozka_Produkt1.isReadOnly = False
        Me.Polozka_Produkt1.Location = New System.Drawing.Point(0, 4)
        Me.Polozka_Produkt1.Name = "Polozka_Produkt1"
        Me.Polozka_Produkt1.ProductLabel = "Skladové číslo :"
        Me.Polozka_Produkt1.Size = New System.Drawing.Size(600, 22)
        Me.Polozka_Produkt1.TabIndex = 110
        Me.Polozka_Produkt1.ViewAddButton = True
        Me.Polozka_Produkt1.ViewClearButton = True
        Me.Polozka_Produkt1.ViewEditButton = True
        Me.Polozka_Produkt1.ViewFindButton = True
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(600, 4)
        Me.Panel1.TabIndex = 112
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl2.Controls.Add(Me.TxtBalik)
        Me.UltraTabPageControl2.Controls.Add(Me.Label3)
        Me.UltraTabPageControl2.Controls.Add(Me.nm_Bezduvodne)
        Me.UltraTabPageControl2.Controls.Add(Me.LblMJ_6)
        Me.UltraTabPageControl2.Controls.Add(Me.Opt_Bezduvodne)
        Me.UltraTabPageControl2.Controls.Add(Me.BtnDoklad)
        Me.UltraTabPageControl2.Controls.Add(Me.Label2)
        Me.UltraTabPageControl2.Controls.Add(Me.LblDoklad)
        Me.UltraTabPageControl2.Controls.Add(Me.LblPopisZavady)
        Me.UltraTabPageControl2.Controls.Add(Me.nm_JinaCena)
        Me.UltraTabPageControl2.Controls.Add(Me.LblMJ_3)
        Me.UltraTabPageControl2.Controls.Add(Me.Opt_JinaCena)
        Me.UltraTabPageControl2.Controls.Add(Me.LblMJ_5)
        Me.UltraTabPageControl2.Controls.Add(Me.LblMJ_4)
        Me.UltraTabPageControl2.Controls.Add(Me.nm_Navic)
        Me.UltraTabPageControl2.Controls.Add(Me.LblMJ_2)
        Me.UltraTabPageControl2.Controls.Add(Me.nm_Neobjednano)
        Me.UltraTabPageControl2.Controls.Add(Me.LblMJ_1)
        Me.UltraTabPageControl2.Controls.Add(Me.Opt_Navic)
        Me.UltraTabPageControl2.Controls.Add(Me.Opt_Nobjednano)
        Me.UltraTabPageControl2.Controls.Add(Me.nm_Reklamace)
        Me.UltraTabPageControl2.Controls.Add(Me.nm_Poskozene)
        Me.UltraTabPageControl2.Controls.Add(Me.Opt_Reklamace)
        Me.UltraTabPageControl2.Controls.Add(Me.Opt_Poskozeno)
        Me.UltraTabPageControl2.Controls.Add(Me.BtnReklamace)
        Me.UltraTabPageControl2.Controls.Add(Me.Label1)
        Me.UltraTabPageControl2.Controls.Add(Me.LblReklamace)
        Me.UltraTabPageControl2.Controls.Add(Me.Label8)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(600, 251)
        '
        'UltraLabel1
        '
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Crimson
        Me.UltraLabel1.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 208)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(588, 4)
        Me.UltraLabel1.TabIndex = 381
        '
        'TxtBalik
        '
        Me.TxtBalik.Location = New System.Drawing.Point(452, 8)
        Me.TxtBalik.Name = "TxtBalik"
        Me.TxtBalik.Size = New System.Drawing.Size(142, 21)
        Me.TxtBalik.TabIndex = 380
        '
        'Label3
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance1
        Me.Label3.Location = New System.Drawing.Point(366, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 20)
        Me.Label3.TabIndex = 379
        Me.Label3.Tag = "<LS:37#>"
        Me.Label3.Text = "Číslo balíku :"
        '
        'nm_Bezduvodne
        '
        Me.nm_Bezduvodne.AutoSize = False
        Me.nm_Bezduvodne.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Bezduvodne.FormatString = "0.00"
        Me.nm_Bezduvodne.Location = New System.Drawing.Point(202, 6)
        Me.nm_Bezduvodne.MaskInput = "nnnnn.nn"
        Me.nm_Bezduvodne.Name = "nm_Bezduvodne"
        Me.nm_Bezduvodne.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Bezduvodne.Size = New System.Drawing.Size(80, 20)
        Me.nm_Bezduvodne.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Bezduvodne.TabIndex = 376
        '
        'LblMJ_6
        '
        Appearance2.TextHAlignAsString = "Left"
        Me.LblMJ_6.Appearance = Appearance2
        Me.LblMJ_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMJ_6.Location = New System.Drawing.Point(284, 8)
        Me.LblMJ_6.Name = "LblMJ_6"
        Me.LblMJ_6.Size = New System.Drawing.Size(26, 18)
        Me.LblMJ_6.TabIndex = 377
        Me.LblMJ_6.Text = "---"
        '
        'Opt_Bezduvodne
        '
        Me.Opt_Bezduvodne.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Bezduvodne.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Bezduvodne.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Bezduvodne.Location = New System.Drawing.Point(6, 6)
        Me.Opt_Bezduvodne.Name = "Opt_Bezduvodne"
        Me.Opt_Bezduvodne.Size = New System.Drawing.Size(194, 18)
        Me.Opt_Bezduvodne.TabIndex = 375
        Me.Opt_Bezduvodne.Tag = "<LS:36#>"
        Me.Opt_Bezduvodne.Text = "Vrácení bez udání důvodu"
        Me.Opt_Bezduvodne.UseVisualStyleBackColor = False
        '
        'BtnDoklad
        '
        Me.BtnDoklad.Location = New System.Drawing.Point(528, 218)
        Me.BtnDoklad.Name = "BtnDoklad"
        Me.BtnDoklad.Size = New System.Drawing.Size(64, 24)
        Me.BtnDoklad.TabIndex = 374
        Me.BtnDoklad.Text = ">>>"
        '
        'Label2
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance3
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(6, 218)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(126, 24)
        Me.Label2.TabIndex = 372
        Me.Label2.Tag = "<LS:45#>"
        Me.Label2.Text = "Doklad o nákupu :"
        '
        'LblDoklad
        '
        Appearance24.TextHAlignAsString = "Left"
        Me.LblDoklad.Appearance = Appearance24
        Me.LblDoklad.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDoklad.Location = New System.Drawing.Point(134, 218)
        Me.LblDoklad.Name = "LblDoklad"
        Me.LblDoklad.Size = New System.Drawing.Size(390, 24)
        Me.LblDoklad.TabIndex = 373
        Me.LblDoklad.Text = "---"
        '
        'LblPopisZavady
        '
        Appearance4.TextHAlignAsString = "Left"
        Me.LblPopisZavady.Appearance = Appearance4
        Me.LblPopisZavady.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPopisZavady.Location = New System.Drawing.Point(134, 178)
        Me.LblPopisZavady.Name = "LblPopisZavady"
        Me.LblPopisZavady.Size = New System.Drawing.Size(458, 24)
        Me.LblPopisZavady.TabIndex = 371
        Me.LblPopisZavady.Text = "---"
        '
        'nm_JinaCena
        '
        Me.nm_JinaCena.AutoSize = False
        Me.nm_JinaCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_JinaCena.FormatString = "0.00"
        Me.nm_JinaCena.Location = New System.Drawing.Point(202, 76)
        Me.nm_JinaCena.MaskInput = "nnnnn.nn"
        Me.nm_JinaCena.Name = "nm_JinaCena"
        Me.nm_JinaCena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_JinaCena.Size = New System.Drawing.Size(80, 20)
        Me.nm_JinaCena.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_JinaCena.TabIndex = 369
        '
        'LblMJ_3
        '
        Appearance5.TextHAlignAsString = "Left"
        Me.LblMJ_3.Appearance = Appearance5
        Me.LblMJ_3.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMJ_3.Location = New System.Drawing.Point(284, 78)
        Me.LblMJ_3.Name = "LblMJ_3"
        Me.LblMJ_3.Size = New System.Drawing.Size(26, 18)
        Me.LblMJ_3.TabIndex = 370
        Me.LblMJ_3.Text = "---"
        '
        'Opt_JinaCena
        '
        Me.Opt_JinaCena.BackColor = System.Drawing.Color.Transparent
        Me.Opt_JinaCena.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_JinaCena.Enabled = False
        Me.Opt_JinaCena.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_JinaCena.Location = New System.Drawing.Point(6, 78)
        Me.Opt_JinaCena.Name = "Opt_JinaCena"
        Me.Opt_JinaCena.Size = New System.Drawing.Size(194, 18)
        Me.Opt_JinaCena.TabIndex = 368
        Me.Opt_JinaCena.Tag = "<LS:40#>"
        Me.Opt_JinaCena.Text = "Zboží v jiné ceně"
        Me.Opt_JinaCena.UseVisualStyleBackColor = False
        '
        'LblMJ_5
        '
        Appearance13.TextHAlignAsString = "Left"
        Me.LblMJ_5.Appearance = Appearance13
        Me.LblMJ_5.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMJ_5.Location = New System.Drawing.Point(284, 118)
        Me.LblMJ_5.Name = "LblMJ_5"
        Me.LblMJ_5.Size = New System.Drawing.Size(26, 18)
        Me.LblMJ_5.TabIndex = 367
        Me.LblMJ_5.Text = "---"
        '
        'LblMJ_4
        '
        Appearance6.TextHAlignAsString = "Left"
        Me.LblMJ_4.Appearance = Appearance6
        Me.LblMJ_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMJ_4.Location = New System.Drawing.Point(284, 98)
        Me.LblMJ_4.Name = "LblMJ_4"
        Me.LblMJ_4.Size = New System.Drawing.Size(26, 18)
        Me.LblMJ_4.TabIndex = 366
        Me.LblMJ_4.Text = "---"
        '
        'nm_Navic
        '
        Me.nm_Navic.AutoSize = False
        Me.nm_Navic.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Navic.FormatString = "0.00"
        Me.nm_Navic.Location = New System.Drawing.Point(202, 56)
        Me.nm_Navic.MaskInput = "nnnnn.nn"
        Me.nm_Navic.Name = "nm_Navic"
        Me.nm_Navic.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Navic.Size = New System.Drawing.Size(80, 20)
        Me.nm_Navic.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Navic.TabIndex = 364
        '
        'LblMJ_2
        '
        Appearance16.TextHAlignAsString = "Left"
        Me.LblMJ_2.Appearance = Appearance16
        Me.LblMJ_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMJ_2.Location = New System.Drawing.Point(284, 58)
        Me.LblMJ_2.Name = "LblMJ_2"
        Me.LblMJ_2.Size = New System.Drawing.Size(26, 18)
        Me.LblMJ_2.TabIndex = 365
        Me.LblMJ_2.Text = "---"
        '
        'nm_Neobjednano
        '
        Me.nm_Neobjednano.AutoSize = False
        Me.nm_Neobjednano.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Neobjednano.FormatString = "0.00"
        Me.nm_Neobjednano.Location = New System.Drawing.Point(202, 36)
        Me.nm_Neobjednano.MaskInput = "nnnnn.nn"
        Me.nm_Neobjednano.Name = "nm_Neobjednano"
        Me.nm_Neobjednano.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Neobjednano.Size = New System.Drawing.Size(80, 20)
        Me.nm_Neobjednano.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Neobjednano.TabIndex = 362
        '
        'LblMJ_1
        '
        Appearance15.TextHAlignAsString = "Left"
        Me.LblMJ_1.Appearance = Appearance15
        Me.LblMJ_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMJ_1.Location = New System.Drawing.Point(284, 38)
        Me.LblMJ_1.Name = "LblMJ_1"
        Me.LblMJ_1.Size = New System.Drawing.Size(26, 18)
        Me.LblMJ_1.TabIndex = 363
        Me.LblMJ_1.Text = "---"
        '
        'Opt_Navic
        '
        Me.Opt_Navic.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Navic.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Navic.Enabled = False
        Me.Opt_Navic.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Navic.Location = New System.Drawing.Point(6, 58)
        Me.Opt_Navic.Name = "Opt_Navic"
        Me.Opt_Navic.Size = New System.Drawing.Size(194, 18)
        Me.Opt_Navic.TabIndex = 361
        Me.Opt_Navic.Tag = "<LS:39#>"
        Me.Opt_Navic.Text = "Zboží navíc v dodávce"
        Me.Opt_Navic.UseVisualStyleBackColor = False
        '
        'Opt_Nobjednano
        '
        Me.Opt_Nobjednano.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Nobjednano.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Nobjednano.Enabled = False
        Me.Opt_Nobjednano.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Nobjednano.Location = New System.Drawing.Point(6, 36)
        Me.Opt_Nobjednano.Name = "Opt_Nobjednano"
        Me.Opt_Nobjednano.Size = New System.Drawing.Size(194, 18)
        Me.Opt_Nobjednano.TabIndex = 359
        Me.Opt_Nobjednano.Tag = "<LS:38#>"
        Me.Opt_Nobjednano.Text = "Zboží nebylo objednáno"
        Me.Opt_Nobjednano.UseVisualStyleBackColor = False
        '
        'nm_Reklamace
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.nm_Reklamace.Appearance = Appearance7
        Me.nm_Reklamace.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Reklamace.Location = New System.Drawing.Point(202, 118)
        Me.nm_Reklamace.Name = "nm_Reklamace"
        Me.nm_Reklamace.Size = New System.Drawing.Size(80, 18)
        Me.nm_Reklamace.TabIndex = 358
        Me.nm_Reklamace.Text = "1"
        '
        'nm_Poskozene
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.nm_Poskozene.Appearance = Appearance18
        Me.nm_Poskozene.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Poskozene.Location = New System.Drawing.Point(202, 98)
        Me.nm_Poskozene.Name = "nm_Poskozene"
        Me.nm_Poskozene.Size = New System.Drawing.Size(80, 18)
        Me.nm_Poskozene.TabIndex = 357
        Me.nm_Poskozene.Text = "1"
        '
        'Opt_Reklamace
        '
        Me.Opt_Reklamace.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Reklamace.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Reklamace.Enabled = False
        Me.Opt_Reklamace.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Reklamace.Location = New System.Drawing.Point(6, 118)
        Me.Opt_Reklamace.Name = "Opt_Reklamace"
        Me.Opt_Reklamace.Size = New System.Drawing.Size(194, 18)
        Me.Opt_Reklamace.TabIndex = 355
        Me.Opt_Reklamace.Tag = "<LS:42#>"
        Me.Opt_Reklamace.Text = "Zboží reklamováno odběratelem"
        Me.Opt_Reklamace.UseVisualStyleBackColor = False
        '
        'Opt_Poskozeno
        '
        Me.Opt_Poskozeno.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Poskozeno.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Opt_Poskozeno.Enabled = False
        Me.Opt_Poskozeno.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Poskozeno.Location = New System.Drawing.Point(6, 98)
        Me.Opt_Poskozeno.Name = "Opt_Poskozeno"
        Me.Opt_Poskozeno.Size = New System.Drawing.Size(194, 18)
        Me.Opt_Poskozeno.TabIndex = 354
        Me.Opt_Poskozeno.Tag = "<LS:41#>"
        Me.Opt_Poskozeno.Text = "Zboží dodáno poškozené"
        Me.Opt_Poskozeno.UseVisualStyleBackColor = False
        '
        'BtnReklamace
        '
        Me.BtnReklamace.Location = New System.Drawing.Point(528, 152)
        Me.BtnReklamace.Name = "BtnReklamace"
        Me.BtnReklamace.Size = New System.Drawing.Size(64, 24)
        Me.BtnReklamace.TabIndex = 352
        Me.BtnReklamace.Text = ">>>"
        '
        'Label1
        '
        Appearance25.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance25
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(6, 152)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 24)
        Me.Label1.TabIndex = 350
        Me.Label1.Tag = "<LS:43#>"
        Me.Label1.Text = "Reklamace odb. :"
        '
        'LblReklamace
        '
        Appearance27.TextHAlignAsString = "Left"
        Me.LblReklamace.Appearance = Appearance27
        Me.LblReklamace.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblReklamace.Location = New System.Drawing.Point(134, 152)
        Me.LblReklamace.Name = "LblReklamace"
        Me.LblReklamace.Size = New System.Drawing.Size(392, 24)
        Me.LblReklamace.TabIndex = 351
        Me.LblReklamace.Text = "---"
        '
        'Label8
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance17
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(6, 178)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(126, 24)
        Me.Label8.TabIndex = 316
        Me.Label8.Tag = "<LS:44#>"
        Me.Label8.Text = "Popis závady :"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Crimson
        Me.UltraLabel2.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.UltraLabel2.Location = New System.Drawing.Point(6, 142)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(588, 4)
        Me.UltraLabel2.TabIndex = 360
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.TxtPoznamka)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(600, 121)
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.TxtPoznamka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPoznamka.Location = New System.Drawing.Point(0, 0)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(600, 121)
        Me.TxtPoznamka.TabIndex = 0
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(532, 519)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 272
        Me.BtnStorno.Tag = "<LS:48#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.Location = New System.Drawing.Point(450, 519)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(82, 28)
        Me.BtnOK.TabIndex = 271
        Me.BtnOK.Tag = "<LS:47#>"
        Me.BtnOK.Text = "Uložit"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Location = New System.Drawing.Point(8, 8)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(602, 70)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.OfficeXPCloseButtonOnTab
        Me.UltraTabControl1.TabIndex = 357
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Položka"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.UltraTabControl1.Tag = "<LS:34#>"
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(600, 49)
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl2.Location = New System.Drawing.Point(8, 82)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(602, 272)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.OfficeXPCloseButtonOnTab
        Me.UltraTabControl2.TabIndex = 358
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Důvod"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2})
        Me.UltraTabControl2.Tag = "<LS:35#>"
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(600, 251)
        '
        'UltraTabControl3
        '
        Me.UltraTabControl3.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabControl3.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl3.Location = New System.Drawing.Point(8, 370)
        Me.UltraTabControl3.Name = "UltraTabControl3"
        Me.UltraTabControl3.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UltraTabControl3.Size = New System.Drawing.Size(602, 142)
        Me.UltraTabControl3.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.OfficeXPCloseButtonOnTab
        Me.UltraTabControl3.TabIndex = 359
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Poznámka"
        Me.UltraTabControl3.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3})
        Me.UltraTabControl3.Tag = "<LS:46#>"
        Me.UltraTabControl3.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(600, 121)
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'Add_ZASILKY_DODAVATEL_Polozka_Fill_Panel
        '
        Me.Add_ZASILKY_DODAVATEL_Polozka_Fill_Panel.Controls.Add(Me.UltraTabControl3)
        Me.Add_ZASILKY_DODAVATEL_Polozka_Fill_Panel.Controls.Add(Me.UltraTabControl2)
        Me.Add_ZASILKY_DODAVATEL_Polozka_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.Add_ZASILKY_DODAVATEL_Polozka_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Add_ZASILKY_DODAVATEL_Polozka_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Add_ZASILKY_DODAVATEL_Polozka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_ZASILKY_DODAVATEL_Polozka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_ZASILKY_DODAVATEL_Polozka_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.Add_ZASILKY_DODAVATEL_Polozka_Fill_Panel.Name = "Add_ZASILKY_DODAVATEL_Polozka_Fill_Panel"
        Me.Add_ZASILKY_DODAVATEL_Polozka_Fill_Panel.Size = New System.Drawing.Size(620, 555)
        Me.Add_ZASILKY_DODAVATEL_Polozka_Fill_Panel.TabIndex = 0
        '
        '_Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Left
        '
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Left.Name = "_Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Left"
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 555)
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Right
        '
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(624, 24)
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Right.Name = "_Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Right"
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 555)
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Top
        '
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Top.Name = "_Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Top"
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(628, 24)
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Bottom
        '
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 579)
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Bottom.Name = "_Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Bottom"
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(628, 4)
        Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Add_ZASILKY_DODAVATEL_Polozka
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(628, 583)
        Me.Controls.Add(Me.Add_ZASILKY_DODAVATEL_Polozka_Fill_Panel)
        Me.Controls.Add(Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Add_ZASILKY_DODAVATEL_Polozka_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_ZASILKY_DODAVATEL_Polozka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:33#>"
        Me.Text = "Položka zásilky dodavateli"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.TxtBalik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Bezduvodne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_JinaCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Navic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Neobjednano, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        CType(Me.UltraTabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl3.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_ZASILKY_DODAVATEL_Polozka_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Polozka_Produkt1 As Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt
    Friend WithEvents Polozka_Minicross1 As Core.ctlMinicrossItem
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Public WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabControl2 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblMJ_1 As Ixleza.Controls.ILabel
    Friend WithEvents Opt_Poskozeno As Ixleza.Controls.IStandardOption
    Friend WithEvents Opt_Reklamace As Ixleza.Controls.IStandardOption
    Friend WithEvents Opt_Nobjednano As Ixleza.Controls.IStandardOption
    Friend WithEvents Opt_Navic As Ixleza.Controls.IStandardOption
    Friend WithEvents Opt_JinaCena As Ixleza.Controls.IStandardOption
    Friend WithEvents nm_Poskozene As Ixleza.Controls.ILabel
    Friend WithEvents nm_Reklamace As Ixleza.Controls.ILabel
    Friend WithEvents nm_Neobjednano As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Navic As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_JinaCena As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraTabControl3 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents LblMJ_3 As Ixleza.Controls.ILabel
    Friend WithEvents LblMJ_5 As Ixleza.Controls.ILabel
    Friend WithEvents LblMJ_4 As Ixleza.Controls.ILabel
    Friend WithEvents LblMJ_2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnReklamace As Ixleza.Controls.IStandardButton
    Friend WithEvents LblReklamace As Ixleza.Controls.ILabel
    Friend WithEvents LblPopisZavady As Ixleza.Controls.ILabel
	Friend WithEvents Label2 As Ixleza.Controls.ILabel
	Friend WithEvents LblDoklad As Ixleza.Controls.ILabel
	Friend WithEvents BtnDoklad As Ixleza.Controls.IStandardButton
	Friend WithEvents Opt_Bezduvodne As Ixleza.Controls.IStandardOption
	Friend WithEvents nm_Bezduvodne As Ixleza.Controls.INumericEditor
	Friend WithEvents LblMJ_6 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents TxtBalik As Ixleza.Controls.ITextEditor
	Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
	Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel

End Class
