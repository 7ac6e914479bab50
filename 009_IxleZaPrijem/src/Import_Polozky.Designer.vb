<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import_Polozky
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
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim BtnStart_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabel3_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnStop_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Import_Polozky))
        Me.gbimporteddata = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.cboPrefix = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkPriplatky = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.cboPoznamka = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkSaveImport = New Ixleza.Controls.IStandardCheckBox
        Me.chkVzdyPravidlem = New Ixleza.Controls.IStandardCheckBox
        Me.btnPravidla = New Ixleza.Controls.IStandardButton
        Me.cboRefCena = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkHledatPodobne = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.nmNavyseni = New Ixleza.Controls.INumericEditor
        Me.optSystemNumber = New Ixleza.Controls.IStandardOption
        Me.optMinicrossNumber = New Ixleza.Controls.IStandardOption
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.cboDodavatelZnacka = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.optSlevaProcenta = New Ixleza.Controls.IStandardOption
        Me.OptSlevaCastka = New Ixleza.Controls.IStandardOption
        Me.OptSlevaNeni = New Ixleza.Controls.IStandardOption
        Me.cbo_CisloDodavatele = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.optCenaPravidlem = New Ixleza.Controls.IStandardOption
        Me.OptCenaMJ = New Ixleza.Controls.IStandardOption
        Me.OptCenaCelkem = New Ixleza.Controls.IStandardOption
        Me.cbo_Mnozstvi = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cbo_CenaMJCizi = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CtlDataSource1 = New Core.ctlDataSource
        Me.cbo_SlevaProcenta = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cbo_CenaCelkemCizi = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.cbo_SlevaCastkaCelkemCizi = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.lblImportInfo = New Ixleza.Controls.ILabel
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.BtnStart = New Ixleza.Controls.IStandardButton
        Me.pnButtons = New System.Windows.Forms.Panel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.btnStop = New Ixleza.Controls.IStandardButton
        Me.btnCancel = New Ixleza.Controls.IStandardButton
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar
        Me.gbimporteddata.SuspendLayout()
        CType(Me.cboPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPriplatky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSaveImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVzdyPravidlem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRefCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHledatPodobne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmNavyseni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDodavatelZnacka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.cbo_CisloDodavatele, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.cbo_Mnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_CenaMJCizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_SlevaProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_CenaCelkemCizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_SlevaCastkaCelkemCizi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbimporteddata
        '
        Me.gbimporteddata.BackColor = System.Drawing.SystemColors.Control
        Me.gbimporteddata.Controls.Add(Me.UltraLabel7)
        Me.gbimporteddata.Controls.Add(Me.cboPrefix)
        Me.gbimporteddata.Controls.Add(Me.chkPriplatky)
        Me.gbimporteddata.Controls.Add(Me.UltraLabel6)
        Me.gbimporteddata.Controls.Add(Me.cboPoznamka)
        Me.gbimporteddata.Controls.Add(Me.chkSaveImport)
        Me.gbimporteddata.Controls.Add(Me.chkVzdyPravidlem)
        Me.gbimporteddata.Controls.Add(Me.btnPravidla)
        Me.gbimporteddata.Controls.Add(Me.cboRefCena)
        Me.gbimporteddata.Controls.Add(Me.chkHledatPodobne)
        Me.gbimporteddata.Controls.Add(Me.UltraLabel5)
        Me.gbimporteddata.Controls.Add(Me.UltraLabel4)
        Me.gbimporteddata.Controls.Add(Me.nmNavyseni)
        Me.gbimporteddata.Controls.Add(Me.optSystemNumber)
        Me.gbimporteddata.Controls.Add(Me.optMinicrossNumber)
        Me.gbimporteddata.Controls.Add(Me.UltraLabel2)
        Me.gbimporteddata.Controls.Add(Me.cboDodavatelZnacka)
        Me.gbimporteddata.Controls.Add(Me.UltraLabel8)
        Me.gbimporteddata.Controls.Add(Me.Panel4)
        Me.gbimporteddata.Controls.Add(Me.cbo_CisloDodavatele)
        Me.gbimporteddata.Controls.Add(Me.Panel3)
        Me.gbimporteddata.Controls.Add(Me.cbo_Mnozstvi)
        Me.gbimporteddata.Controls.Add(Me.cbo_CenaMJCizi)
        Me.gbimporteddata.Controls.Add(Me.CtlDataSource1)
        Me.gbimporteddata.Controls.Add(Me.cbo_SlevaProcenta)
        Me.gbimporteddata.Controls.Add(Me.cbo_CenaCelkemCizi)
        Me.gbimporteddata.Controls.Add(Me.Label16)
        Me.gbimporteddata.Controls.Add(Me.cbo_SlevaCastkaCelkemCizi)
        Me.gbimporteddata.Controls.Add(Me.UltraLabel1)
        Me.gbimporteddata.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbimporteddata.Location = New System.Drawing.Point(0, 35)
        Me.gbimporteddata.Name = "gbimporteddata"
        Me.gbimporteddata.Padding = New System.Windows.Forms.Padding(15)
        Me.gbimporteddata.Size = New System.Drawing.Size(632, 462)
        Me.gbimporteddata.TabIndex = 251
        '
        'UltraLabel7
        '
        Appearance28.ForeColor = System.Drawing.Color.Black
        Appearance28.TextHAlignAsString = "Right"
        Appearance28.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance28
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel7.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel7.Location = New System.Drawing.Point(18, 133)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(231, 19)
        Me.UltraLabel7.TabIndex = 519
        Me.UltraLabel7.Tag = ""
        Me.UltraLabel7.Text = "Prefix:"
        '
        'cboPrefix
        '
        Me.cboPrefix.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.cboPrefix.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboPrefix.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboPrefix.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboPrefix.Location = New System.Drawing.Point(255, 134)
        Me.cboPrefix.Name = "cboPrefix"
        Me.cboPrefix.Size = New System.Drawing.Size(357, 19)
        Me.cboPrefix.TabIndex = 518
        Me.cboPrefix.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkPriplatky
        '
        Me.chkPriplatky.AutoTranslate = True
        Me.chkPriplatky.Location = New System.Drawing.Point(255, 396)
        Me.chkPriplatky.Name = "chkPriplatky"
        Me.chkPriplatky.Size = New System.Drawing.Size(357, 24)
        Me.chkPriplatky.TabIndex = 517
        Me.chkPriplatky.Text = "Automaticky přidat vázané položky (zboží)"
        '
        'UltraLabel6
        '
        Appearance29.ForeColor = System.Drawing.Color.Black
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance29
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel6.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel6.Location = New System.Drawing.Point(18, 370)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(231, 19)
        Me.UltraLabel6.TabIndex = 516
        Me.UltraLabel6.Tag = ""
        Me.UltraLabel6.Text = "Poznámka k položce :"
        '
        'cboPoznamka
        '
        Me.cboPoznamka.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.cboPoznamka.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboPoznamka.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboPoznamka.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboPoznamka.Location = New System.Drawing.Point(255, 371)
        Me.cboPoznamka.Name = "cboPoznamka"
        Me.cboPoznamka.Size = New System.Drawing.Size(357, 19)
        Me.cboPoznamka.TabIndex = 515
        Me.cboPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkSaveImport
        '
        Me.chkSaveImport.AutoTranslate = True
        Me.chkSaveImport.Checked = True
        Me.chkSaveImport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSaveImport.Location = New System.Drawing.Point(255, 421)
        Me.chkSaveImport.Name = "chkSaveImport"
        Me.chkSaveImport.Size = New System.Drawing.Size(172, 24)
        Me.chkSaveImport.TabIndex = 514
        Me.chkSaveImport.Text = "Uložit nastavení"
        '
        'chkVzdyPravidlem
        '
        Me.chkVzdyPravidlem.AutoTranslate = True
        Me.chkVzdyPravidlem.Location = New System.Drawing.Point(447, 237)
        Me.chkVzdyPravidlem.Name = "chkVzdyPravidlem"
        Me.chkVzdyPravidlem.Size = New System.Drawing.Size(165, 20)
        Me.chkVzdyPravidlem.TabIndex = 513
        Me.chkVzdyPravidlem.Text = "Vžydy použít toto pravidlo"
        '
        'btnPravidla
        '
        Me.btnPravidla.AutoTranslate = True
        Me.btnPravidla.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnPravidla.Location = New System.Drawing.Point(474, 276)
        Me.btnPravidla.Name = "btnPravidla"
        Me.btnPravidla.Size = New System.Drawing.Size(138, 25)
        Me.btnPravidla.TabIndex = 512
        Me.btnPravidla.Tag = ""
        Me.btnPravidla.Text = "Nastavení pravidel RC"
        '
        'cboRefCena
        '
        Me.cboRefCena.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.cboRefCena.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboRefCena.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboRefCena.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboRefCena.Location = New System.Drawing.Point(255, 237)
        Me.cboRefCena.Name = "cboRefCena"
        Me.cboRefCena.Size = New System.Drawing.Size(190, 19)
        Me.cboRefCena.TabIndex = 511
        Me.cboRefCena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkHledatPodobne
        '
        Me.chkHledatPodobne.AutoTranslate = True
        Me.chkHledatPodobne.Location = New System.Drawing.Point(255, 158)
        Me.chkHledatPodobne.Name = "chkHledatPodobne"
        Me.chkHledatPodobne.Size = New System.Drawing.Size(357, 24)
        Me.chkHledatPodobne.TabIndex = 510
        Me.chkHledatPodobne.Text = "Hledat i podobné čísla (zkusit vynechat výrobce/prefix)"
        '
        'UltraLabel5
        '
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance6
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel5.Location = New System.Drawing.Point(18, 259)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(231, 19)
        Me.UltraLabel5.TabIndex = 509
        Me.UltraLabel5.Tag = ""
        Me.UltraLabel5.Text = "Navýšení nákupní ceny"
        '
        'UltraLabel4
        '
        Appearance5.TextHAlignAsString = "Left"
        Me.UltraLabel4.Appearance = Appearance5
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Location = New System.Drawing.Point(330, 260)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(28, 18)
        Me.UltraLabel4.TabIndex = 507
        Me.UltraLabel4.Text = "%"
        '
        'nmNavyseni
        '
        Me.nmNavyseni.AcceptNegative = False
        Me.nmNavyseni.AutoRound = False
        Me.nmNavyseni.AutoTranslate = True
        Me.nmNavyseni.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nmNavyseni.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.nmNavyseni.FormatString = "## ### ##0.00"
        Me.nmNavyseni.IsCurrencyEditor = False
        Me.nmNavyseni.Location = New System.Drawing.Point(255, 259)
        Me.nmNavyseni.MaskInput = "-nn.nn"
        Me.nmNavyseni.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nmNavyseni.MinValue = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nmNavyseni.Name = "nmNavyseni"
        Me.nmNavyseni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmNavyseni.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmNavyseni.Size = New System.Drawing.Size(69, 19)
        Me.nmNavyseni.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nmNavyseni.TabIndex = 508
        Me.nmNavyseni.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.nmNavyseni.TabStop = False
        '
        'optSystemNumber
        '
        Me.optSystemNumber.AutoTranslate = True
        Me.optSystemNumber.BackColor = System.Drawing.Color.Transparent
        Me.optSystemNumber.Location = New System.Drawing.Point(442, 45)
        Me.optSystemNumber.Name = "optSystemNumber"
        Me.optSystemNumber.Size = New System.Drawing.Size(170, 20)
        Me.optSystemNumber.TabIndex = 371
        Me.optSystemNumber.Tag = ""
        Me.optSystemNumber.Text = "Číslo skupiny (katalogové)"
        Me.optSystemNumber.UseVisualStyleBackColor = False
        '
        'optMinicrossNumber
        '
        Me.optMinicrossNumber.AutoTranslate = True
        Me.optMinicrossNumber.BackColor = System.Drawing.Color.Transparent
        Me.optMinicrossNumber.Checked = True
        Me.optMinicrossNumber.Location = New System.Drawing.Point(255, 45)
        Me.optMinicrossNumber.Name = "optMinicrossNumber"
        Me.optMinicrossNumber.Size = New System.Drawing.Size(172, 20)
        Me.optMinicrossNumber.TabIndex = 370
        Me.optMinicrossNumber.TabStop = True
        Me.optMinicrossNumber.Tag = ""
        Me.optMinicrossNumber.Text = "Objednací číslo (dodavatele)"
        Me.optMinicrossNumber.UseVisualStyleBackColor = False
        '
        'UltraLabel2
        '
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(18, 112)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(231, 19)
        Me.UltraLabel2.TabIndex = 369
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Výrobce/značka:"
        '
        'cboDodavatelZnacka
        '
        Me.cboDodavatelZnacka.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.cboDodavatelZnacka.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboDodavatelZnacka.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboDodavatelZnacka.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboDodavatelZnacka.Location = New System.Drawing.Point(255, 113)
        Me.cboDodavatelZnacka.Name = "cboDodavatelZnacka"
        Me.cboDodavatelZnacka.Size = New System.Drawing.Size(357, 19)
        Me.cboDodavatelZnacka.TabIndex = 368
        Me.cboDodavatelZnacka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel8
        '
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance11
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(23, 18)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(226, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = "<LS:661#>"
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.optSlevaProcenta)
        Me.Panel4.Controls.Add(Me.OptSlevaCastka)
        Me.Panel4.Controls.Add(Me.OptSlevaNeni)
        Me.Panel4.Location = New System.Drawing.Point(23, 294)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(226, 70)
        Me.Panel4.TabIndex = 367
        '
        'optSlevaProcenta
        '
        Me.optSlevaProcenta.AutoTranslate = True
        Me.optSlevaProcenta.BackColor = System.Drawing.Color.Transparent
        Me.optSlevaProcenta.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optSlevaProcenta.Location = New System.Drawing.Point(3, 24)
        Me.optSlevaProcenta.Name = "optSlevaProcenta"
        Me.optSlevaProcenta.Size = New System.Drawing.Size(220, 19)
        Me.optSlevaProcenta.TabIndex = 361
        Me.optSlevaProcenta.Tag = "<LS:667#>"
        Me.optSlevaProcenta.Text = "Sleva uvedená v (%)"
        Me.optSlevaProcenta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optSlevaProcenta.UseVisualStyleBackColor = False
        '
        'OptSlevaCastka
        '
        Me.OptSlevaCastka.AutoTranslate = True
        Me.OptSlevaCastka.BackColor = System.Drawing.Color.Transparent
        Me.OptSlevaCastka.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptSlevaCastka.Location = New System.Drawing.Point(3, 45)
        Me.OptSlevaCastka.Name = "OptSlevaCastka"
        Me.OptSlevaCastka.Size = New System.Drawing.Size(220, 19)
        Me.OptSlevaCastka.TabIndex = 362
        Me.OptSlevaCastka.Tag = "<LS:668#>"
        Me.OptSlevaCastka.Text = "Sleva uvedená jako částka celkem"
        Me.OptSlevaCastka.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptSlevaCastka.UseVisualStyleBackColor = False
        '
        'OptSlevaNeni
        '
        Me.OptSlevaNeni.AutoTranslate = True
        Me.OptSlevaNeni.BackColor = System.Drawing.Color.Transparent
        Me.OptSlevaNeni.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptSlevaNeni.Checked = True
        Me.OptSlevaNeni.Location = New System.Drawing.Point(3, 3)
        Me.OptSlevaNeni.Name = "OptSlevaNeni"
        Me.OptSlevaNeni.Size = New System.Drawing.Size(220, 19)
        Me.OptSlevaNeni.TabIndex = 363
        Me.OptSlevaNeni.TabStop = True
        Me.OptSlevaNeni.Tag = "<LS:666#>"
        Me.OptSlevaNeni.Text = "Žádná sleva"
        Me.OptSlevaNeni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptSlevaNeni.UseVisualStyleBackColor = False
        '
        'cbo_CisloDodavatele
        '
        Me.cbo_CisloDodavatele.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.cbo_CisloDodavatele.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_CisloDodavatele.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_CisloDodavatele.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_CisloDodavatele.Location = New System.Drawing.Point(255, 71)
        Me.cbo_CisloDodavatele.Name = "cbo_CisloDodavatele"
        Me.cbo_CisloDodavatele.Size = New System.Drawing.Size(357, 19)
        Me.cbo_CisloDodavatele.TabIndex = 338
        Me.cbo_CisloDodavatele.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.optCenaPravidlem)
        Me.Panel3.Controls.Add(Me.OptCenaMJ)
        Me.Panel3.Controls.Add(Me.OptCenaCelkem)
        Me.Panel3.Location = New System.Drawing.Point(23, 192)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(226, 64)
        Me.Panel3.TabIndex = 366
        '
        'optCenaPravidlem
        '
        Me.optCenaPravidlem.AutoTranslate = True
        Me.optCenaPravidlem.BackColor = System.Drawing.Color.Transparent
        Me.optCenaPravidlem.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optCenaPravidlem.Location = New System.Drawing.Point(3, 44)
        Me.optCenaPravidlem.Name = "optCenaPravidlem"
        Me.optCenaPravidlem.Size = New System.Drawing.Size(220, 19)
        Me.optCenaPravidlem.TabIndex = 366
        Me.optCenaPravidlem.Tag = ""
        Me.optCenaPravidlem.Text = "Vypočítat cenu podle pravidla"
        Me.optCenaPravidlem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optCenaPravidlem.UseVisualStyleBackColor = False
        '
        'OptCenaMJ
        '
        Me.OptCenaMJ.AutoTranslate = True
        Me.OptCenaMJ.BackColor = System.Drawing.Color.Transparent
        Me.OptCenaMJ.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptCenaMJ.Checked = True
        Me.OptCenaMJ.Location = New System.Drawing.Point(3, 3)
        Me.OptCenaMJ.Name = "OptCenaMJ"
        Me.OptCenaMJ.Size = New System.Drawing.Size(220, 19)
        Me.OptCenaMJ.TabIndex = 364
        Me.OptCenaMJ.TabStop = True
        Me.OptCenaMJ.Tag = "<LS:664#>"
        Me.OptCenaMJ.Text = "Cena za MJ ve měně dokladu"
        Me.OptCenaMJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptCenaMJ.UseVisualStyleBackColor = False
        '
        'OptCenaCelkem
        '
        Me.OptCenaCelkem.AutoTranslate = True
        Me.OptCenaCelkem.BackColor = System.Drawing.Color.Transparent
        Me.OptCenaCelkem.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptCenaCelkem.Location = New System.Drawing.Point(3, 23)
        Me.OptCenaCelkem.Name = "OptCenaCelkem"
        Me.OptCenaCelkem.Size = New System.Drawing.Size(220, 19)
        Me.OptCenaCelkem.TabIndex = 365
        Me.OptCenaCelkem.Tag = "<LS:665#>"
        Me.OptCenaCelkem.Text = "Cena celkem ve měně dokladu"
        Me.OptCenaCelkem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptCenaCelkem.UseVisualStyleBackColor = False
        '
        'cbo_Mnozstvi
        '
        Me.cbo_Mnozstvi.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.cbo_Mnozstvi.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_Mnozstvi.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_Mnozstvi.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_Mnozstvi.Location = New System.Drawing.Point(255, 92)
        Me.cbo_Mnozstvi.Name = "cbo_Mnozstvi"
        Me.cbo_Mnozstvi.Size = New System.Drawing.Size(357, 19)
        Me.cbo_Mnozstvi.TabIndex = 339
        Me.cbo_Mnozstvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_CenaMJCizi
        '
        Me.cbo_CenaMJCizi.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.cbo_CenaMJCizi.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_CenaMJCizi.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_CenaMJCizi.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_CenaMJCizi.Location = New System.Drawing.Point(255, 194)
        Me.cbo_CenaMJCizi.Name = "cbo_CenaMJCizi"
        Me.cbo_CenaMJCizi.Size = New System.Drawing.Size(357, 19)
        Me.cbo_CenaMJCizi.TabIndex = 340
        Me.cbo_CenaMJCizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.excel
        Me.CtlDataSource1.Location = New System.Drawing.Point(255, 18)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(357, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'cbo_SlevaProcenta
        '
        Me.cbo_SlevaProcenta.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.cbo_SlevaProcenta.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_SlevaProcenta.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_SlevaProcenta.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_SlevaProcenta.Location = New System.Drawing.Point(255, 318)
        Me.cbo_SlevaProcenta.Name = "cbo_SlevaProcenta"
        Me.cbo_SlevaProcenta.Size = New System.Drawing.Size(357, 19)
        Me.cbo_SlevaProcenta.TabIndex = 342
        Me.cbo_SlevaProcenta.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_CenaCelkemCizi
        '
        Me.cbo_CenaCelkemCizi.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.cbo_CenaCelkemCizi.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_CenaCelkemCizi.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_CenaCelkemCizi.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_CenaCelkemCizi.Location = New System.Drawing.Point(255, 215)
        Me.cbo_CenaCelkemCizi.Name = "cbo_CenaCelkemCizi"
        Me.cbo_CenaCelkemCizi.Size = New System.Drawing.Size(357, 19)
        Me.cbo_CenaCelkemCizi.TabIndex = 357
        Me.cbo_CenaCelkemCizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label16
        '
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance14
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(18, 71)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(231, 19)
        Me.Label16.TabIndex = 343
        Me.Label16.Tag = ""
        Me.Label16.Text = "Číslo položky:"
        '
        'cbo_SlevaCastkaCelkemCizi
        '
        Me.cbo_SlevaCastkaCelkemCizi.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.cbo_SlevaCastkaCelkemCizi.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_SlevaCastkaCelkemCizi.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_SlevaCastkaCelkemCizi.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_SlevaCastkaCelkemCizi.Location = New System.Drawing.Point(255, 339)
        Me.cbo_SlevaCastkaCelkemCizi.Name = "cbo_SlevaCastkaCelkemCizi"
        Me.cbo_SlevaCastkaCelkemCizi.Size = New System.Drawing.Size(357, 19)
        Me.cbo_SlevaCastkaCelkemCizi.TabIndex = 348
        Me.cbo_SlevaCastkaCelkemCizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance32.ForeColor = System.Drawing.Color.Black
        Appearance32.TextHAlignAsString = "Right"
        Appearance32.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance32
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(18, 91)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(231, 19)
        Me.UltraLabel1.TabIndex = 344
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Množství:"
        '
        'lblImportInfo
        '
        Me.lblImportInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.FontData.BoldAsString = "False"
        Appearance12.FontData.Name = "Tahoma"
        Appearance12.FontData.SizeInPoints = 8.0!
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = Appearance12
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(216, 12)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(182, 23)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Tag = ""
        Me.lblImportInfo.Text = "---"
        '
        'UltraProgressBar1
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance13
        Me.UltraProgressBar1.BorderStyle = CType(16, Infragistics.Win.UIElementBorderStyle)
        Appearance10.BackColor = System.Drawing.Color.MidnightBlue
        Appearance10.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance10.BackGradientStyle = CType(35, Infragistics.Win.GradientStyle)
        Me.UltraProgressBar1.FillAppearance = Appearance10
        Me.UltraProgressBar1.Location = New System.Drawing.Point(12, 12)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(198, 23)
        Me.UltraProgressBar1.TabIndex = 337
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar1.Value = 70
        '
        'BtnStart
        '
        Me.BtnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        BtnStart_Appearance.Image = My.Resources.Resources.Symbol_White_Play
        Me.BtnStart.Appearance = BtnStart_Appearance
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStart.Location = New System.Drawing.Point(400, 12)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.ShowOutline = False
        Me.BtnStart.Size = New System.Drawing.Size(72, 25)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = "<LS:670#>"
        Me.BtnStart.Text = "Spustit"
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.UltraLabel3)
        Me.pnButtons.Controls.Add(Me.lblImportInfo)
        Me.pnButtons.Controls.Add(Me.UltraProgressBar1)
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 497)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(632, 46)
        Me.pnButtons.TabIndex = 250
        '
        'UltraLabel3
        '
        UltraLabel3_Appearance.BackColor = System.Drawing.Color.DeepSkyBlue
        UltraLabel3_Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        UltraLabel3_Appearance.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel3.Appearance = UltraLabel3_Appearance
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(632, 1)
        Me.UltraLabel3.TabIndex = 347
        Me.UltraLabel3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnStop
        '
        Me.btnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btnStop_Appearance.Image = My.Resources.Resources.Symbol_White_Stop
        Me.btnStop.Appearance = btnStop_Appearance
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnStop.Location = New System.Drawing.Point(475, 12)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.ShowOutline = False
        Me.btnStop.Size = New System.Drawing.Size(72, 25)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:671#>"
        Me.btnStop.Text = "Zastavit"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(550, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.ShowOutline = False
        Me.btnCancel.Size = New System.Drawing.Size(72, 25)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:672#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 2, 29, 0, 0, 0, 0)
        Me.IFormMainBar1.DateTo = New Date(2016, 2, 29, 0, 0, 0, 0)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.none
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
        Me.IFormMainBar1.Size = New System.Drawing.Size(632, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.this_month
        Me.IFormMainBar1.TabIndex = 265
        Me.IFormMainBar1.Text = "Import položek dokladu"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'Import_Polozky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(632, 543)
        Me.Controls.Add(Me.gbimporteddata)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Import_Polozky"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:660#>"
        Me.Text = "Import položek dokladu"
        Me.gbimporteddata.ResumeLayout(False)
        Me.gbimporteddata.PerformLayout()
        CType(Me.cboPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPriplatky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSaveImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVzdyPravidlem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRefCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHledatPodobne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmNavyseni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDodavatelZnacka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.cbo_CisloDodavatele, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.cbo_Mnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_CenaMJCizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_SlevaProcenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_CenaCelkemCizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_SlevaCastkaCelkemCizi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbimporteddata As System.Windows.Forms.Panel
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents cbo_SlevaProcenta As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_CenaMJCizi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_Mnozstvi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_CisloDodavatele As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_SlevaCastkaCelkemCizi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_CenaCelkemCizi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents OptSlevaNeni As Ixleza.Controls.IStandardOption
    Friend WithEvents OptSlevaCastka As Ixleza.Controls.IStandardOption
    Friend WithEvents optSlevaProcenta As Ixleza.Controls.IStandardOption
    Friend WithEvents OptCenaCelkem As Ixleza.Controls.IStandardOption
    Friend WithEvents OptCenaMJ As Ixleza.Controls.IStandardOption
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboDodavatelZnacka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents optSystemNumber As Ixleza.Controls.IStandardOption
    Friend WithEvents optMinicrossNumber As Ixleza.Controls.IStandardOption
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents nmNavyseni As Ixleza.Controls.INumericEditor
    Friend WithEvents chkHledatPodobne As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboRefCena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents optCenaPravidlem As Ixleza.Controls.IStandardOption
    Friend WithEvents btnPravidla As Ixleza.Controls.IStandardButton
    Friend WithEvents chkVzdyPravidlem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkSaveImport As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents cboPoznamka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkPriplatky As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents cboPrefix As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
End Class
