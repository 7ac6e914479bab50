Partial Class Doklad_Preprava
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

    Friend WithEvents Label32 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Objem As Ixleza.Controls.INumericEditor
    Friend WithEvents Label33 As Ixleza.Controls.ILabel
    Friend WithEvents Label18 As Ixleza.Controls.ILabel
    Friend WithEvents Label17 As Ixleza.Controls.ILabel
    Friend WithEvents nm_VahaCelkova As Ixleza.Controls.INumericEditor
    Friend WithEvents Label12 As Ixleza.Controls.ILabel
    Friend WithEvents nm_VahaCista As Ixleza.Controls.INumericEditor
    Friend WithEvents Label13 As Ixleza.Controls.ILabel
    Friend WithEvents AX_Dopravce As Ixleza.Partneri.ctlPartner
    Friend WithEvents BtnCisObalPrepravni_2 As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnCisObalSkupinovy_2 As Ixleza.Controls.IStandardButton
    Friend WithEvents Label34 As Ixleza.Controls.ILabel
    Friend WithEvents Label35 As Ixleza.Controls.ILabel
    Friend WithEvents CboObal_Prepravni_2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboObal_Skupinovy_2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnCisMaterialPrepravni_2 As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnCisMaterialSkupinovy_2 As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_ObalPrepravni_Vaha_2 As Ixleza.Controls.INumericEditor
    Friend WithEvents Label37 As Ixleza.Controls.ILabel
    Friend WithEvents Label38 As Ixleza.Controls.ILabel
    Friend WithEvents nm_ObalPrepravni_2 As Ixleza.Controls.INumericEditor
    Friend WithEvents CboObalPrepravni_Material_2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label39 As Ixleza.Controls.ILabel
    Friend WithEvents nm_ObalSkupinovy_Vaha_2 As Ixleza.Controls.INumericEditor
    Friend WithEvents Label40 As Ixleza.Controls.ILabel
    Friend WithEvents Label41 As Ixleza.Controls.ILabel
    Friend WithEvents nm_ObalSkupinovy_2 As Ixleza.Controls.INumericEditor
    Friend WithEvents CboObalSkupinovy_Material_2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label42 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCisObalPrepravni As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnCisObalSkupinovy As Ixleza.Controls.IStandardButton
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents Label15 As Ixleza.Controls.ILabel
    Friend WithEvents CboObal_Prepravni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboObal_Skupinovy As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnCisMaterialPrepravni As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnCisMaterialSkupinovy As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_ObalPrepravni_Vaha As Ixleza.Controls.INumericEditor
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents Label10 As Ixleza.Controls.ILabel
    Friend WithEvents nm_ObalPrepravni As Ixleza.Controls.INumericEditor
    Friend WithEvents CboObalPrepravni_Material As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label11 As Ixleza.Controls.ILabel
    Friend WithEvents nm_ObalSkupinovy_Vaha As Ixleza.Controls.INumericEditor
    Friend WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents nm_ObalSkupinovy As Ixleza.Controls.INumericEditor
    Friend WithEvents CboObalSkupinovy_Material As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Doklad_Preprava_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Doklad_Preprava_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Doklad_Preprava_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Doklad_Preprava_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Doklad_Preprava_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraGroupBox4 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraGroupBox3 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraGroupBox2 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Doklad_Preprava))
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
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label32 = New Ixleza.Controls.ILabel()
        Me.nm_Objem = New Ixleza.Controls.INumericEditor()
        Me.Label33 = New Ixleza.Controls.ILabel()
        Me.Label18 = New Ixleza.Controls.ILabel()
        Me.Label17 = New Ixleza.Controls.ILabel()
        Me.nm_VahaCelkova = New Ixleza.Controls.INumericEditor()
        Me.Label12 = New Ixleza.Controls.ILabel()
        Me.nm_VahaCista = New Ixleza.Controls.INumericEditor()
        Me.Label13 = New Ixleza.Controls.ILabel()
        Me.AX_Dopravce = New Ixleza.Partneri.ctlPartner()
        Me.BtnCisObalPrepravni_2 = New Ixleza.Controls.IStandardButton()
        Me.BtnCisObalSkupinovy_2 = New Ixleza.Controls.IStandardButton()
        Me.Label34 = New Ixleza.Controls.ILabel()
        Me.Label35 = New Ixleza.Controls.ILabel()
        Me.CboObal_Prepravni_2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboObal_Skupinovy_2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnCisMaterialPrepravni_2 = New Ixleza.Controls.IStandardButton()
        Me.BtnCisMaterialSkupinovy_2 = New Ixleza.Controls.IStandardButton()
        Me.nm_ObalPrepravni_Vaha_2 = New Ixleza.Controls.INumericEditor()
        Me.Label37 = New Ixleza.Controls.ILabel()
        Me.Label38 = New Ixleza.Controls.ILabel()
        Me.nm_ObalPrepravni_2 = New Ixleza.Controls.INumericEditor()
        Me.CboObalPrepravni_Material_2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label39 = New Ixleza.Controls.ILabel()
        Me.nm_ObalSkupinovy_Vaha_2 = New Ixleza.Controls.INumericEditor()
        Me.Label40 = New Ixleza.Controls.ILabel()
        Me.Label41 = New Ixleza.Controls.ILabel()
        Me.nm_ObalSkupinovy_2 = New Ixleza.Controls.INumericEditor()
        Me.CboObalSkupinovy_Material_2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label42 = New Ixleza.Controls.ILabel()
        Me.BtnCisObalPrepravni = New Ixleza.Controls.IStandardButton()
        Me.BtnCisObalSkupinovy = New Ixleza.Controls.IStandardButton()
        Me.Label16 = New Ixleza.Controls.ILabel()
        Me.Label15 = New Ixleza.Controls.ILabel()
        Me.CboObal_Prepravni = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboObal_Skupinovy = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnCisMaterialPrepravni = New Ixleza.Controls.IStandardButton()
        Me.BtnCisMaterialSkupinovy = New Ixleza.Controls.IStandardButton()
        Me.nm_ObalPrepravni_Vaha = New Ixleza.Controls.INumericEditor()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.Label10 = New Ixleza.Controls.ILabel()
        Me.nm_ObalPrepravni = New Ixleza.Controls.INumericEditor()
        Me.CboObalPrepravni_Material = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label11 = New Ixleza.Controls.ILabel()
        Me.nm_ObalSkupinovy_Vaha = New Ixleza.Controls.INumericEditor()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.nm_ObalSkupinovy = New Ixleza.Controls.INumericEditor()
        Me.CboObalSkupinovy_Material = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Doklad_Preprava_Fill_Panel = New System.Windows.Forms.Panel()
        Me.UltraGroupBox4 = New Ixleza.Controls.IGroupBox()
        Me.UltraGroupBox3 = New Ixleza.Controls.IGroupBox()
        Me.UltraGroupBox2 = New Ixleza.Controls.IGroupBox()
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox()
        Me._Doklad_Preprava_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Doklad_Preprava_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Doklad_Preprava_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Doklad_Preprava_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        CType(Me.nm_Objem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_VahaCelkova, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_VahaCista, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboObal_Prepravni_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboObal_Skupinovy_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_ObalPrepravni_Vaha_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_ObalPrepravni_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboObalPrepravni_Material_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_ObalSkupinovy_Vaha_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_ObalSkupinovy_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboObalSkupinovy_Material_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboObal_Prepravni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboObal_Skupinovy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_ObalPrepravni_Vaha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_ObalPrepravni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboObalPrepravni_Material, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_ObalSkupinovy_Vaha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_ObalSkupinovy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboObalSkupinovy_Material, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Doklad_Preprava_Fill_Panel.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label32
        '
        Appearance1.TextHAlignAsString = "Left"
        Me.Label32.Appearance = Appearance1
        Me.Label32.AutoTranslate = True
        Me.Label32.Location = New System.Drawing.Point(306, 65)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(62, 18)
        Me.Label32.TabIndex = 143
        Me.Label32.Tag = "<LS:275#>"
        Me.Label32.Text = "m3 (CBM)"
        '
        'nm_Objem
        '
        Me.nm_Objem.AcceptNegative = False
        Me.nm_Objem.AutoSize = False
        Me.nm_Objem.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Objem.FormatString = "0.00"
        Me.nm_Objem.IsCurrencyEditor = False
        Me.nm_Objem.Location = New System.Drawing.Point(206, 63)
        Me.nm_Objem.MaskInput = "nnnnn.nn"
        Me.nm_Objem.Name = "nm_Objem"
        Me.nm_Objem.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Objem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Objem.Size = New System.Drawing.Size(96, 20)
        Me.nm_Objem.TabIndex = 142
        '
        'Label33
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label33.Appearance = Appearance2
        Me.Label33.AutoTranslate = True
        Me.Label33.Location = New System.Drawing.Point(6, 63)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(198, 20)
        Me.Label33.TabIndex = 141
        Me.Label33.Tag = "<LS:272#>"
        Me.Label33.Text = "Objem zásilky :"
        '
        'Label18
        '
        Appearance3.TextHAlignAsString = "Left"
        Me.Label18.Appearance = Appearance3
        Me.Label18.AutoTranslate = True
        Me.Label18.Location = New System.Drawing.Point(306, 43)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(62, 18)
        Me.Label18.TabIndex = 140
        Me.Label18.Tag = "<LS:274#>"
        Me.Label18.Text = "Kg"
        '
        'Label17
        '
        Appearance4.TextHAlignAsString = "Left"
        Me.Label17.Appearance = Appearance4
        Me.Label17.AutoTranslate = True
        Me.Label17.Location = New System.Drawing.Point(306, 21)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(62, 18)
        Me.Label17.TabIndex = 139
        Me.Label17.Tag = "<LS:273#>"
        Me.Label17.Text = "Kg"
        '
        'nm_VahaCelkova
        '
        Me.nm_VahaCelkova.AcceptNegative = False
        Me.nm_VahaCelkova.AutoSize = False
        Me.nm_VahaCelkova.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_VahaCelkova.FormatString = "0.00"
        Me.nm_VahaCelkova.IsCurrencyEditor = False
        Me.nm_VahaCelkova.Location = New System.Drawing.Point(206, 41)
        Me.nm_VahaCelkova.MaskInput = "nnnnn.nn"
        Me.nm_VahaCelkova.Name = "nm_VahaCelkova"
        Me.nm_VahaCelkova.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_VahaCelkova.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_VahaCelkova.Size = New System.Drawing.Size(96, 20)
        Me.nm_VahaCelkova.TabIndex = 137
        '
        'Label12
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label12.Appearance = Appearance5
        Me.Label12.AutoTranslate = True
        Me.Label12.Location = New System.Drawing.Point(6, 41)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(198, 20)
        Me.Label12.TabIndex = 136
        Me.Label12.Tag = "<LS:271#>"
        Me.Label12.Text = "Váha zásilky celková (BRUTTO) :"
        '
        'nm_VahaCista
        '
        Me.nm_VahaCista.AcceptNegative = False
        Me.nm_VahaCista.AutoSize = False
        Me.nm_VahaCista.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_VahaCista.FormatString = "0.00"
        Me.nm_VahaCista.IsCurrencyEditor = False
        Me.nm_VahaCista.Location = New System.Drawing.Point(206, 19)
        Me.nm_VahaCista.MaskInput = "nnnnn.nn"
        Me.nm_VahaCista.Name = "nm_VahaCista"
        Me.nm_VahaCista.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_VahaCista.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_VahaCista.Size = New System.Drawing.Size(96, 20)
        Me.nm_VahaCista.TabIndex = 135
        '
        'Label13
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label13.Appearance = Appearance6
        Me.Label13.AutoTranslate = True
        Me.Label13.Location = New System.Drawing.Point(6, 19)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(198, 20)
        Me.Label13.TabIndex = 134
        Me.Label13.Tag = "<LS:270#>"
        Me.Label13.Text = "Váha zásilky čistá (NETTO) :"
        '
        'AX_Dopravce
        '
        Me.AX_Dopravce.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AX_Dopravce.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Dopravce.HledanyText = ""
        Me.AX_Dopravce.HoldSearchHistory = False
        Me.AX_Dopravce.IDKontakt = -1
        Me.AX_Dopravce.Location = New System.Drawing.Point(3, 16)
        Me.AX_Dopravce.Name = "AX_Dopravce"
        Me.AX_Dopravce.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Dopravce.Popisek_NazevFirmy = "Název :"
        Me.AX_Dopravce.Size = New System.Drawing.Size(386, 82)
        Me.AX_Dopravce.TabIndex = 1
        Me.AX_Dopravce.ToolsVisible = True
        Me.AX_Dopravce.ViewAddButton = True
        Me.AX_Dopravce.ViewAdresa = True
        Me.AX_Dopravce.ViewBankUcty = False
        Me.AX_Dopravce.ViewClearButton = True
        Me.AX_Dopravce.ViewDopravy = False
        Me.AX_Dopravce.ViewFormyUhrady = False
        Me.AX_Dopravce.ViewHledani = True
        Me.AX_Dopravce.ViewIcoDic = False
        Me.AX_Dopravce.ViewLokace = True
        Me.AX_Dopravce.ViewMena = False
        Me.AX_Dopravce.ViewMesto = False
        Me.AX_Dopravce.ViewNazev = True
        Me.AX_Dopravce.ViewPrijemce = False
        Me.AX_Dopravce.ViewProvozovny = False
        Me.AX_Dopravce.ViewStat = False
        Me.AX_Dopravce.ViewVystrahy = False
        Me.AX_Dopravce.ViewZkratka = False
        '
        'BtnCisObalPrepravni_2
        '
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.BtnCisObalPrepravni_2.Appearance = Appearance7
        Me.BtnCisObalPrepravni_2.AutoTranslate = True
        Me.BtnCisObalPrepravni_2.ForeColor = System.Drawing.Color.Black
        Me.BtnCisObalPrepravni_2.Location = New System.Drawing.Point(330, 41)
        Me.BtnCisObalPrepravni_2.Name = "BtnCisObalPrepravni_2"
        Me.BtnCisObalPrepravni_2.ShowOutline = False
        Me.BtnCisObalPrepravni_2.Size = New System.Drawing.Size(21, 19)
        Me.BtnCisObalPrepravni_2.TabIndex = 141
        Me.BtnCisObalPrepravni_2.TabStop = False
        '
        'BtnCisObalSkupinovy_2
        '
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.BtnCisObalSkupinovy_2.Appearance = Appearance8
        Me.BtnCisObalSkupinovy_2.AutoTranslate = True
        Me.BtnCisObalSkupinovy_2.ForeColor = System.Drawing.Color.Black
        Me.BtnCisObalSkupinovy_2.Location = New System.Drawing.Point(330, 19)
        Me.BtnCisObalSkupinovy_2.Name = "BtnCisObalSkupinovy_2"
        Me.BtnCisObalSkupinovy_2.ShowOutline = False
        Me.BtnCisObalSkupinovy_2.Size = New System.Drawing.Size(21, 19)
        Me.BtnCisObalSkupinovy_2.TabIndex = 140
        Me.BtnCisObalSkupinovy_2.TabStop = False
        '
        'Label34
        '
        Appearance9.TextHAlignAsString = "Left"
        Me.Label34.Appearance = Appearance9
        Me.Label34.AutoTranslate = True
        Me.Label34.Location = New System.Drawing.Point(730, 43)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(26, 18)
        Me.Label34.TabIndex = 139
        Me.Label34.Tag = "<LS:293#>"
        Me.Label34.Text = "Kg"
        '
        'Label35
        '
        Appearance10.TextHAlignAsString = "Left"
        Me.Label35.Appearance = Appearance10
        Me.Label35.AutoTranslate = True
        Me.Label35.Location = New System.Drawing.Point(730, 21)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(26, 18)
        Me.Label35.TabIndex = 138
        Me.Label35.Tag = "<LS:292#>"
        Me.Label35.Text = "Kg"
        '
        'CboObal_Prepravni_2
        '
        Me.CboObal_Prepravni_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboObal_Prepravni_2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboObal_Prepravni_2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboObal_Prepravni_2.Location = New System.Drawing.Point(174, 41)
        Me.CboObal_Prepravni_2.Name = "CboObal_Prepravni_2"
        Me.CboObal_Prepravni_2.Size = New System.Drawing.Size(154, 19)
        Me.CboObal_Prepravni_2.TabIndex = 137
        '
        'CboObal_Skupinovy_2
        '
        Me.CboObal_Skupinovy_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboObal_Skupinovy_2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboObal_Skupinovy_2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboObal_Skupinovy_2.Location = New System.Drawing.Point(174, 19)
        Me.CboObal_Skupinovy_2.Name = "CboObal_Skupinovy_2"
        Me.CboObal_Skupinovy_2.Size = New System.Drawing.Size(154, 19)
        Me.CboObal_Skupinovy_2.TabIndex = 136
        '
        'BtnCisMaterialPrepravni_2
        '
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.BtnCisMaterialPrepravni_2.Appearance = Appearance11
        Me.BtnCisMaterialPrepravni_2.AutoTranslate = True
        Me.BtnCisMaterialPrepravni_2.ForeColor = System.Drawing.Color.Black
        Me.BtnCisMaterialPrepravni_2.Location = New System.Drawing.Point(594, 41)
        Me.BtnCisMaterialPrepravni_2.Name = "BtnCisMaterialPrepravni_2"
        Me.BtnCisMaterialPrepravni_2.ShowOutline = False
        Me.BtnCisMaterialPrepravni_2.Size = New System.Drawing.Size(21, 19)
        Me.BtnCisMaterialPrepravni_2.TabIndex = 135
        Me.BtnCisMaterialPrepravni_2.TabStop = False
        '
        'BtnCisMaterialSkupinovy_2
        '
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.BtnCisMaterialSkupinovy_2.Appearance = Appearance12
        Me.BtnCisMaterialSkupinovy_2.AutoTranslate = True
        Me.BtnCisMaterialSkupinovy_2.ForeColor = System.Drawing.Color.Black
        Me.BtnCisMaterialSkupinovy_2.Location = New System.Drawing.Point(594, 19)
        Me.BtnCisMaterialSkupinovy_2.Name = "BtnCisMaterialSkupinovy_2"
        Me.BtnCisMaterialSkupinovy_2.ShowOutline = False
        Me.BtnCisMaterialSkupinovy_2.Size = New System.Drawing.Size(21, 19)
        Me.BtnCisMaterialSkupinovy_2.TabIndex = 134
        Me.BtnCisMaterialSkupinovy_2.TabStop = False
        '
        'nm_ObalPrepravni_Vaha_2
        '
        Me.nm_ObalPrepravni_Vaha_2.AcceptNegative = False
        Me.nm_ObalPrepravni_Vaha_2.AutoSize = False
        Me.nm_ObalPrepravni_Vaha_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_ObalPrepravni_Vaha_2.FormatString = "0.00"
        Me.nm_ObalPrepravni_Vaha_2.IsCurrencyEditor = False
        Me.nm_ObalPrepravni_Vaha_2.Location = New System.Drawing.Point(674, 41)
        Me.nm_ObalPrepravni_Vaha_2.MaskInput = "nnnnn.nn"
        Me.nm_ObalPrepravni_Vaha_2.Name = "nm_ObalPrepravni_Vaha_2"
        Me.nm_ObalPrepravni_Vaha_2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_ObalPrepravni_Vaha_2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_ObalPrepravni_Vaha_2.Size = New System.Drawing.Size(52, 20)
        Me.nm_ObalPrepravni_Vaha_2.TabIndex = 133
        '
        'Label37
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.Label37.Appearance = Appearance13
        Me.Label37.AutoTranslate = True
        Me.Label37.Location = New System.Drawing.Point(620, 41)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(52, 20)
        Me.Label37.TabIndex = 132
        Me.Label37.Tag = "<LS:291#>"
        Me.Label37.Text = "TARRA :"
        '
        'Label38
        '
        Appearance14.TextHAlignAsString = "Right"
        Me.Label38.Appearance = Appearance14
        Me.Label38.AutoTranslate = True
        Me.Label38.Location = New System.Drawing.Point(354, 41)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(62, 20)
        Me.Label38.TabIndex = 131
        Me.Label38.Tag = "<LS:289#>"
        Me.Label38.Text = "Materiál :"
        '
        'nm_ObalPrepravni_2
        '
        Me.nm_ObalPrepravni_2.AcceptNegative = False
        Me.nm_ObalPrepravni_2.AutoSize = False
        Me.nm_ObalPrepravni_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_ObalPrepravni_2.FormatString = "0"
        Me.nm_ObalPrepravni_2.IsCurrencyEditor = False
        Me.nm_ObalPrepravni_2.Location = New System.Drawing.Point(128, 41)
        Me.nm_ObalPrepravni_2.MaskInput = "nnnnn"
        Me.nm_ObalPrepravni_2.Name = "nm_ObalPrepravni_2"
        Me.nm_ObalPrepravni_2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_ObalPrepravni_2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_ObalPrepravni_2.Size = New System.Drawing.Size(44, 20)
        Me.nm_ObalPrepravni_2.TabIndex = 130
        Me.nm_ObalPrepravni_2.Value = 1.0R
        '
        'CboObalPrepravni_Material_2
        '
        Me.CboObalPrepravni_Material_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboObalPrepravni_Material_2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboObalPrepravni_Material_2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboObalPrepravni_Material_2.Location = New System.Drawing.Point(418, 41)
        Me.CboObalPrepravni_Material_2.Name = "CboObalPrepravni_Material_2"
        Me.CboObalPrepravni_Material_2.Size = New System.Drawing.Size(174, 19)
        Me.CboObalPrepravni_Material_2.TabIndex = 128
        '
        'Label39
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.Label39.Appearance = Appearance15
        Me.Label39.AutoTranslate = True
        Me.Label39.Location = New System.Drawing.Point(6, 41)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(118, 20)
        Me.Label39.TabIndex = 129
        Me.Label39.Tag = "<LS:287#>"
        Me.Label39.Text = "Přepravní obaly :"
        '
        'nm_ObalSkupinovy_Vaha_2
        '
        Me.nm_ObalSkupinovy_Vaha_2.AcceptNegative = False
        Me.nm_ObalSkupinovy_Vaha_2.AutoSize = False
        Me.nm_ObalSkupinovy_Vaha_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_ObalSkupinovy_Vaha_2.FormatString = "0.00"
        Me.nm_ObalSkupinovy_Vaha_2.IsCurrencyEditor = False
        Me.nm_ObalSkupinovy_Vaha_2.Location = New System.Drawing.Point(674, 19)
        Me.nm_ObalSkupinovy_Vaha_2.MaskInput = "nnnnn.nn"
        Me.nm_ObalSkupinovy_Vaha_2.Name = "nm_ObalSkupinovy_Vaha_2"
        Me.nm_ObalSkupinovy_Vaha_2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_ObalSkupinovy_Vaha_2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_ObalSkupinovy_Vaha_2.Size = New System.Drawing.Size(52, 20)
        Me.nm_ObalSkupinovy_Vaha_2.TabIndex = 127
        '
        'Label40
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.Label40.Appearance = Appearance16
        Me.Label40.AutoTranslate = True
        Me.Label40.Location = New System.Drawing.Point(620, 19)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(52, 20)
        Me.Label40.TabIndex = 126
        Me.Label40.Tag = "<LS:290#>"
        Me.Label40.Text = "TARRA :"
        '
        'Label41
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.Label41.Appearance = Appearance17
        Me.Label41.AutoTranslate = True
        Me.Label41.Location = New System.Drawing.Point(354, 19)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(62, 20)
        Me.Label41.TabIndex = 125
        Me.Label41.Tag = "<LS:288#>"
        Me.Label41.Text = "Materiál :"
        '
        'nm_ObalSkupinovy_2
        '
        Me.nm_ObalSkupinovy_2.AcceptNegative = False
        Me.nm_ObalSkupinovy_2.AutoSize = False
        Me.nm_ObalSkupinovy_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_ObalSkupinovy_2.FormatString = "0"
        Me.nm_ObalSkupinovy_2.IsCurrencyEditor = False
        Me.nm_ObalSkupinovy_2.Location = New System.Drawing.Point(128, 19)
        Me.nm_ObalSkupinovy_2.MaskInput = "nnnnn"
        Me.nm_ObalSkupinovy_2.Name = "nm_ObalSkupinovy_2"
        Me.nm_ObalSkupinovy_2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_ObalSkupinovy_2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_ObalSkupinovy_2.Size = New System.Drawing.Size(44, 20)
        Me.nm_ObalSkupinovy_2.TabIndex = 124
        Me.nm_ObalSkupinovy_2.Value = 1.0R
        '
        'CboObalSkupinovy_Material_2
        '
        Me.CboObalSkupinovy_Material_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboObalSkupinovy_Material_2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboObalSkupinovy_Material_2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboObalSkupinovy_Material_2.Location = New System.Drawing.Point(418, 19)
        Me.CboObalSkupinovy_Material_2.Name = "CboObalSkupinovy_Material_2"
        Me.CboObalSkupinovy_Material_2.Size = New System.Drawing.Size(174, 19)
        Me.CboObalSkupinovy_Material_2.TabIndex = 122
        '
        'Label42
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.Label42.Appearance = Appearance18
        Me.Label42.AutoTranslate = True
        Me.Label42.Location = New System.Drawing.Point(6, 19)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(118, 20)
        Me.Label42.TabIndex = 123
        Me.Label42.Tag = "<LS:286#>"
        Me.Label42.Text = "Skupinové obaly :"
        '
        'BtnCisObalPrepravni
        '
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.BtnCisObalPrepravni.Appearance = Appearance19
        Me.BtnCisObalPrepravni.AutoTranslate = True
        Me.BtnCisObalPrepravni.ForeColor = System.Drawing.Color.Black
        Me.BtnCisObalPrepravni.Location = New System.Drawing.Point(332, 41)
        Me.BtnCisObalPrepravni.Name = "BtnCisObalPrepravni"
        Me.BtnCisObalPrepravni.ShowOutline = False
        Me.BtnCisObalPrepravni.Size = New System.Drawing.Size(21, 19)
        Me.BtnCisObalPrepravni.TabIndex = 141
        Me.BtnCisObalPrepravni.TabStop = False
        '
        'BtnCisObalSkupinovy
        '
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance20.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance20.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.BtnCisObalSkupinovy.Appearance = Appearance20
        Me.BtnCisObalSkupinovy.AutoTranslate = True
        Me.BtnCisObalSkupinovy.ForeColor = System.Drawing.Color.Black
        Me.BtnCisObalSkupinovy.Location = New System.Drawing.Point(332, 19)
        Me.BtnCisObalSkupinovy.Name = "BtnCisObalSkupinovy"
        Me.BtnCisObalSkupinovy.ShowOutline = False
        Me.BtnCisObalSkupinovy.Size = New System.Drawing.Size(21, 19)
        Me.BtnCisObalSkupinovy.TabIndex = 140
        Me.BtnCisObalSkupinovy.TabStop = False
        '
        'Label16
        '
        Appearance21.TextHAlignAsString = "Left"
        Me.Label16.Appearance = Appearance21
        Me.Label16.AutoTranslate = True
        Me.Label16.Location = New System.Drawing.Point(732, 43)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(26, 18)
        Me.Label16.TabIndex = 139
        Me.Label16.Tag = "<LS:284#>"
        Me.Label16.Text = "Kg"
        '
        'Label15
        '
        Appearance22.TextHAlignAsString = "Left"
        Me.Label15.Appearance = Appearance22
        Me.Label15.AutoTranslate = True
        Me.Label15.Location = New System.Drawing.Point(732, 21)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(26, 18)
        Me.Label15.TabIndex = 138
        Me.Label15.Tag = "<LS:283#>"
        Me.Label15.Text = "Kg"
        '
        'CboObal_Prepravni
        '
        Me.CboObal_Prepravni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboObal_Prepravni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboObal_Prepravni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboObal_Prepravni.Location = New System.Drawing.Point(176, 41)
        Me.CboObal_Prepravni.Name = "CboObal_Prepravni"
        Me.CboObal_Prepravni.Size = New System.Drawing.Size(154, 19)
        Me.CboObal_Prepravni.TabIndex = 137
        '
        'CboObal_Skupinovy
        '
        Me.CboObal_Skupinovy.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboObal_Skupinovy.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboObal_Skupinovy.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboObal_Skupinovy.Location = New System.Drawing.Point(176, 19)
        Me.CboObal_Skupinovy.Name = "CboObal_Skupinovy"
        Me.CboObal_Skupinovy.Size = New System.Drawing.Size(154, 19)
        Me.CboObal_Skupinovy.TabIndex = 136
        '
        'BtnCisMaterialPrepravni
        '
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Appearance23.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance23.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.BtnCisMaterialPrepravni.Appearance = Appearance23
        Me.BtnCisMaterialPrepravni.AutoTranslate = True
        Me.BtnCisMaterialPrepravni.ForeColor = System.Drawing.Color.Black
        Me.BtnCisMaterialPrepravni.Location = New System.Drawing.Point(596, 41)
        Me.BtnCisMaterialPrepravni.Name = "BtnCisMaterialPrepravni"
        Me.BtnCisMaterialPrepravni.ShowOutline = False
        Me.BtnCisMaterialPrepravni.Size = New System.Drawing.Size(21, 19)
        Me.BtnCisMaterialPrepravni.TabIndex = 135
        Me.BtnCisMaterialPrepravni.TabStop = False
        '
        'BtnCisMaterialSkupinovy
        '
        Appearance24.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.BtnCisMaterialSkupinovy.Appearance = Appearance24
        Me.BtnCisMaterialSkupinovy.AutoTranslate = True
        Me.BtnCisMaterialSkupinovy.ForeColor = System.Drawing.Color.Black
        Me.BtnCisMaterialSkupinovy.Location = New System.Drawing.Point(596, 19)
        Me.BtnCisMaterialSkupinovy.Name = "BtnCisMaterialSkupinovy"
        Me.BtnCisMaterialSkupinovy.ShowOutline = False
        Me.BtnCisMaterialSkupinovy.Size = New System.Drawing.Size(21, 19)
        Me.BtnCisMaterialSkupinovy.TabIndex = 134
        Me.BtnCisMaterialSkupinovy.TabStop = False
        '
        'nm_ObalPrepravni_Vaha
        '
        Me.nm_ObalPrepravni_Vaha.AcceptNegative = False
        Me.nm_ObalPrepravni_Vaha.AutoSize = False
        Me.nm_ObalPrepravni_Vaha.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_ObalPrepravni_Vaha.FormatString = "0.00"
        Me.nm_ObalPrepravni_Vaha.IsCurrencyEditor = False
        Me.nm_ObalPrepravni_Vaha.Location = New System.Drawing.Point(676, 41)
        Me.nm_ObalPrepravni_Vaha.MaskInput = "nnnnn.nn"
        Me.nm_ObalPrepravni_Vaha.Name = "nm_ObalPrepravni_Vaha"
        Me.nm_ObalPrepravni_Vaha.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_ObalPrepravni_Vaha.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_ObalPrepravni_Vaha.Size = New System.Drawing.Size(52, 20)
        Me.nm_ObalPrepravni_Vaha.TabIndex = 133
        '
        'Label9
        '
        Appearance25.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance25
        Me.Label9.AutoTranslate = True
        Me.Label9.Location = New System.Drawing.Point(622, 41)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 20)
        Me.Label9.TabIndex = 132
        Me.Label9.Tag = "<LS:282#>"
        Me.Label9.Text = "TARRA :"
        '
        'Label10
        '
        Appearance26.TextHAlignAsString = "Right"
        Me.Label10.Appearance = Appearance26
        Me.Label10.AutoTranslate = True
        Me.Label10.Location = New System.Drawing.Point(356, 41)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 20)
        Me.Label10.TabIndex = 131
        Me.Label10.Tag = "<LS:280#>"
        Me.Label10.Text = "Materiál :"
        '
        'nm_ObalPrepravni
        '
        Me.nm_ObalPrepravni.AcceptNegative = False
        Me.nm_ObalPrepravni.AutoSize = False
        Me.nm_ObalPrepravni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_ObalPrepravni.FormatString = "0"
        Me.nm_ObalPrepravni.IsCurrencyEditor = False
        Me.nm_ObalPrepravni.Location = New System.Drawing.Point(130, 41)
        Me.nm_ObalPrepravni.MaskInput = "nnnnn"
        Me.nm_ObalPrepravni.Name = "nm_ObalPrepravni"
        Me.nm_ObalPrepravni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_ObalPrepravni.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_ObalPrepravni.Size = New System.Drawing.Size(44, 20)
        Me.nm_ObalPrepravni.TabIndex = 130
        Me.nm_ObalPrepravni.Value = 1.0R
        '
        'CboObalPrepravni_Material
        '
        Me.CboObalPrepravni_Material.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboObalPrepravni_Material.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboObalPrepravni_Material.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboObalPrepravni_Material.Location = New System.Drawing.Point(420, 41)
        Me.CboObalPrepravni_Material.Name = "CboObalPrepravni_Material"
        Me.CboObalPrepravni_Material.Size = New System.Drawing.Size(174, 19)
        Me.CboObalPrepravni_Material.TabIndex = 128
        '
        'Label11
        '
        Appearance27.TextHAlignAsString = "Right"
        Me.Label11.Appearance = Appearance27
        Me.Label11.AutoTranslate = True
        Me.Label11.Location = New System.Drawing.Point(8, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(118, 20)
        Me.Label11.TabIndex = 129
        Me.Label11.Tag = "<LS:278#>"
        Me.Label11.Text = "Přepravní obaly :"
        '
        'nm_ObalSkupinovy_Vaha
        '
        Me.nm_ObalSkupinovy_Vaha.AcceptNegative = False
        Me.nm_ObalSkupinovy_Vaha.AutoSize = False
        Me.nm_ObalSkupinovy_Vaha.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_ObalSkupinovy_Vaha.FormatString = "0.00"
        Me.nm_ObalSkupinovy_Vaha.IsCurrencyEditor = False
        Me.nm_ObalSkupinovy_Vaha.Location = New System.Drawing.Point(676, 19)
        Me.nm_ObalSkupinovy_Vaha.MaskInput = "nnnnn.nn"
        Me.nm_ObalSkupinovy_Vaha.Name = "nm_ObalSkupinovy_Vaha"
        Me.nm_ObalSkupinovy_Vaha.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_ObalSkupinovy_Vaha.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_ObalSkupinovy_Vaha.Size = New System.Drawing.Size(52, 20)
        Me.nm_ObalSkupinovy_Vaha.TabIndex = 127
        '
        'Label8
        '
        Appearance28.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance28
        Me.Label8.AutoTranslate = True
        Me.Label8.Location = New System.Drawing.Point(622, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 20)
        Me.Label8.TabIndex = 126
        Me.Label8.Tag = "<LS:281#>"
        Me.Label8.Text = "TARRA :"
        '
        'Label4
        '
        Appearance29.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance29
        Me.Label4.AutoTranslate = True
        Me.Label4.Location = New System.Drawing.Point(356, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 20)
        Me.Label4.TabIndex = 125
        Me.Label4.Tag = "<LS:279#>"
        Me.Label4.Text = "Materiál :"
        '
        'nm_ObalSkupinovy
        '
        Me.nm_ObalSkupinovy.AcceptNegative = False
        Me.nm_ObalSkupinovy.AutoSize = False
        Me.nm_ObalSkupinovy.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_ObalSkupinovy.FormatString = "0"
        Me.nm_ObalSkupinovy.IsCurrencyEditor = False
        Me.nm_ObalSkupinovy.Location = New System.Drawing.Point(130, 19)
        Me.nm_ObalSkupinovy.MaskInput = "nnnnn"
        Me.nm_ObalSkupinovy.Name = "nm_ObalSkupinovy"
        Me.nm_ObalSkupinovy.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_ObalSkupinovy.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_ObalSkupinovy.Size = New System.Drawing.Size(44, 20)
        Me.nm_ObalSkupinovy.TabIndex = 124
        Me.nm_ObalSkupinovy.Value = 1.0R
        '
        'CboObalSkupinovy_Material
        '
        Me.CboObalSkupinovy_Material.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboObalSkupinovy_Material.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboObalSkupinovy_Material.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboObalSkupinovy_Material.Location = New System.Drawing.Point(420, 19)
        Me.CboObalSkupinovy_Material.Name = "CboObalSkupinovy_Material"
        Me.CboObalSkupinovy_Material.Size = New System.Drawing.Size(174, 19)
        Me.CboObalSkupinovy_Material.TabIndex = 122
        '
        'Label3
        '
        Appearance30.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance30
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(8, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(118, 20)
        Me.Label3.TabIndex = 123
        Me.Label3.Tag = "<LS:277#>"
        Me.Label3.Text = "Skupinové obaly :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(688, 267)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 9
        Me.BtnStorno.Tag = "<LS:295#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance31.Image = My.Resources.Resources.Save
        Appearance31.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance31
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(592, 267)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 8
        Me.BtnOK.Tag = "<LS:294#>"
        Me.BtnOK.Text = "Uložit"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'Doklad_Preprava_Fill_Panel
        '
        Me.Doklad_Preprava_Fill_Panel.Controls.Add(Me.UltraGroupBox4)
        Me.Doklad_Preprava_Fill_Panel.Controls.Add(Me.UltraGroupBox3)
        Me.Doklad_Preprava_Fill_Panel.Controls.Add(Me.UltraGroupBox2)
        Me.Doklad_Preprava_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
        Me.Doklad_Preprava_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Doklad_Preprava_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Doklad_Preprava_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Doklad_Preprava_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Doklad_Preprava_Fill_Panel.Location = New System.Drawing.Point(4, 27)
        Me.Doklad_Preprava_Fill_Panel.Name = "Doklad_Preprava_Fill_Panel"
        Me.Doklad_Preprava_Fill_Panel.Size = New System.Drawing.Size(782, 301)
        Me.InboxControlStyler1.SetStyleSettings(Me.Doklad_Preprava_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Doklad_Preprava_Fill_Panel.TabIndex = 0
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.AutoTranslate = True
        Me.UltraGroupBox4.Controls.Add(Me.Label32)
        Me.UltraGroupBox4.Controls.Add(Me.Label13)
        Me.UltraGroupBox4.Controls.Add(Me.nm_Objem)
        Me.UltraGroupBox4.Controls.Add(Me.nm_VahaCista)
        Me.UltraGroupBox4.Controls.Add(Me.Label33)
        Me.UltraGroupBox4.Controls.Add(Me.Label12)
        Me.UltraGroupBox4.Controls.Add(Me.Label18)
        Me.UltraGroupBox4.Controls.Add(Me.nm_VahaCelkova)
        Me.UltraGroupBox4.Controls.Add(Me.Label17)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(405, 6)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(368, 101)
        Me.UltraGroupBox4.TabIndex = 13
        Me.UltraGroupBox4.Tag = "<LS:269#>"
        Me.UltraGroupBox4.Text = "Váha zásilky"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.AutoTranslate = True
        Me.UltraGroupBox3.Controls.Add(Me.AX_Dopravce)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(8, 6)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(392, 101)
        Me.UltraGroupBox3.TabIndex = 12
        Me.UltraGroupBox3.Tag = "<LS:268#>"
        Me.UltraGroupBox3.Text = "Dopravce"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.AutoTranslate = True
        Me.UltraGroupBox2.Controls.Add(Me.BtnCisObalPrepravni_2)
        Me.UltraGroupBox2.Controls.Add(Me.Label42)
        Me.UltraGroupBox2.Controls.Add(Me.BtnCisObalSkupinovy_2)
        Me.UltraGroupBox2.Controls.Add(Me.CboObalSkupinovy_Material_2)
        Me.UltraGroupBox2.Controls.Add(Me.Label34)
        Me.UltraGroupBox2.Controls.Add(Me.nm_ObalSkupinovy_2)
        Me.UltraGroupBox2.Controls.Add(Me.Label35)
        Me.UltraGroupBox2.Controls.Add(Me.Label41)
        Me.UltraGroupBox2.Controls.Add(Me.CboObal_Prepravni_2)
        Me.UltraGroupBox2.Controls.Add(Me.Label40)
        Me.UltraGroupBox2.Controls.Add(Me.CboObal_Skupinovy_2)
        Me.UltraGroupBox2.Controls.Add(Me.nm_ObalSkupinovy_Vaha_2)
        Me.UltraGroupBox2.Controls.Add(Me.BtnCisMaterialPrepravni_2)
        Me.UltraGroupBox2.Controls.Add(Me.Label39)
        Me.UltraGroupBox2.Controls.Add(Me.BtnCisMaterialSkupinovy_2)
        Me.UltraGroupBox2.Controls.Add(Me.CboObalPrepravni_Material_2)
        Me.UltraGroupBox2.Controls.Add(Me.nm_ObalPrepravni_Vaha_2)
        Me.UltraGroupBox2.Controls.Add(Me.nm_ObalPrepravni_2)
        Me.UltraGroupBox2.Controls.Add(Me.Label37)
        Me.UltraGroupBox2.Controls.Add(Me.Label38)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(8, 192)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(766, 68)
        Me.UltraGroupBox2.TabIndex = 11
        Me.UltraGroupBox2.Tag = "<LS:285#>"
        Me.UltraGroupBox2.Text = "Obaly - skutečnost"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.AutoTranslate = True
        Me.UltraGroupBox1.Controls.Add(Me.BtnCisObalPrepravni)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.BtnCisObalSkupinovy)
        Me.UltraGroupBox1.Controls.Add(Me.CboObalSkupinovy_Material)
        Me.UltraGroupBox1.Controls.Add(Me.Label16)
        Me.UltraGroupBox1.Controls.Add(Me.nm_ObalSkupinovy)
        Me.UltraGroupBox1.Controls.Add(Me.Label15)
        Me.UltraGroupBox1.Controls.Add(Me.Label4)
        Me.UltraGroupBox1.Controls.Add(Me.CboObal_Prepravni)
        Me.UltraGroupBox1.Controls.Add(Me.Label8)
        Me.UltraGroupBox1.Controls.Add(Me.CboObal_Skupinovy)
        Me.UltraGroupBox1.Controls.Add(Me.nm_ObalSkupinovy_Vaha)
        Me.UltraGroupBox1.Controls.Add(Me.BtnCisMaterialPrepravni)
        Me.UltraGroupBox1.Controls.Add(Me.Label11)
        Me.UltraGroupBox1.Controls.Add(Me.BtnCisMaterialSkupinovy)
        Me.UltraGroupBox1.Controls.Add(Me.CboObalPrepravni_Material)
        Me.UltraGroupBox1.Controls.Add(Me.nm_ObalPrepravni_Vaha)
        Me.UltraGroupBox1.Controls.Add(Me.nm_ObalPrepravni)
        Me.UltraGroupBox1.Controls.Add(Me.Label9)
        Me.UltraGroupBox1.Controls.Add(Me.Label10)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(8, 113)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(766, 73)
        Me.UltraGroupBox1.TabIndex = 10
        Me.UltraGroupBox1.Tag = "<LS:276#>"
        Me.UltraGroupBox1.Text = "Obaly - informace z dokladu"
        '
        '_Doklad_Preprava_Toolbars_Dock_Area_Left
        '
        Me._Doklad_Preprava_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Doklad_Preprava_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Doklad_Preprava_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Doklad_Preprava_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Doklad_Preprava_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Doklad_Preprava_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Doklad_Preprava_Toolbars_Dock_Area_Left.Name = "_Doklad_Preprava_Toolbars_Dock_Area_Left"
        Me._Doklad_Preprava_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 301)
        Me._Doklad_Preprava_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Doklad_Preprava_Toolbars_Dock_Area_Right
        '
        Me._Doklad_Preprava_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Doklad_Preprava_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Doklad_Preprava_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Doklad_Preprava_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Doklad_Preprava_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Doklad_Preprava_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(786, 27)
        Me._Doklad_Preprava_Toolbars_Dock_Area_Right.Name = "_Doklad_Preprava_Toolbars_Dock_Area_Right"
        Me._Doklad_Preprava_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 301)
        Me._Doklad_Preprava_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Doklad_Preprava_Toolbars_Dock_Area_Top
        '
        Me._Doklad_Preprava_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Doklad_Preprava_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Doklad_Preprava_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Doklad_Preprava_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Doklad_Preprava_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Doklad_Preprava_Toolbars_Dock_Area_Top.Name = "_Doklad_Preprava_Toolbars_Dock_Area_Top"
        Me._Doklad_Preprava_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(790, 27)
        Me._Doklad_Preprava_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Doklad_Preprava_Toolbars_Dock_Area_Bottom
        '
        Me._Doklad_Preprava_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Doklad_Preprava_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Doklad_Preprava_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Doklad_Preprava_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Doklad_Preprava_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Doklad_Preprava_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 328)
        Me._Doklad_Preprava_Toolbars_Dock_Area_Bottom.Name = "_Doklad_Preprava_Toolbars_Dock_Area_Bottom"
        Me._Doklad_Preprava_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(790, 4)
        Me._Doklad_Preprava_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Doklad_Preprava
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(790, 332)
        Me.Controls.Add(Me.Doklad_Preprava_Fill_Panel)
        Me.Controls.Add(Me._Doklad_Preprava_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Doklad_Preprava_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Doklad_Preprava_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Doklad_Preprava_Toolbars_Dock_Area_Top)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Doklad_Preprava"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:267#>"
        Me.Text = "Doklad_Preprava"
        CType(Me.nm_Objem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_VahaCelkova, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_VahaCista, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboObal_Prepravni_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboObal_Skupinovy_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_ObalPrepravni_Vaha_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_ObalPrepravni_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboObalPrepravni_Material_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_ObalSkupinovy_Vaha_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_ObalSkupinovy_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboObalSkupinovy_Material_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboObal_Prepravni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboObal_Skupinovy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_ObalPrepravni_Vaha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_ObalPrepravni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboObalPrepravni_Material, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_ObalSkupinovy_Vaha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_ObalSkupinovy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboObalSkupinovy_Material, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Doklad_Preprava_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
