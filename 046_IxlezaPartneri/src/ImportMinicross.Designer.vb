<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportMinicross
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportMinicross))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Find")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Edit")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Refresh")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Tab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Tab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.cboMnozstvivBaleni = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.cboPrefix = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkOverene = New System.Windows.Forms.CheckBox()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.cboDodavatelBarcode = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.cboDodavatelNazev = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.cboObjednaciKodZnacka = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.cbo_CisloSkupiny = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cbo_Vyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label16 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.CtlDataSource1 = New Core.ctlDataSource()
        Me.chkImportivatMinicrossStejny = New System.Windows.Forms.CheckBox()
        Me.cboObjednaciKod = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkOdstranitMezery = New System.Windows.Forms.CheckBox()
        Me.chkExportDiff = New Ixleza.Controls.IStandardCheckBox()
        Me.cboDodavatel = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtResults = New Ixleza.Controls.ITextEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tbImport = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.lblImportInfo = New Ixleza.Controls.ILabel()
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.BtnStart = New Ixleza.Controls.IStandardButton()
        Me.pnButtons = New System.Windows.Forms.Panel()
        Me.btnStop = New Ixleza.Controls.IStandardButton()
        Me.btnCancel = New Ixleza.Controls.IStandardButton()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.cboMnozstvivBaleni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDodavatelBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDodavatelNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObjednaciKodZnacka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObjednaciKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportDiff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.txtResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.tbImport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbImport.SuspendLayout()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl1.Controls.Add(Me.cboMnozstvivBaleni)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl1.Controls.Add(Me.cboPrefix)
        Me.UltraTabPageControl1.Controls.Add(Me.chkOverene)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl1.Controls.Add(Me.cboDodavatelBarcode)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl1.Controls.Add(Me.cboDodavatelNazev)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl1.Controls.Add(Me.cboObjednaciKodZnacka)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl1.Controls.Add(Me.cbo_CisloSkupiny)
        Me.UltraTabPageControl1.Controls.Add(Me.cbo_Vyrobce)
        Me.UltraTabPageControl1.Controls.Add(Me.Label16)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Controls.Add(Me.CtlDataSource1)
        Me.UltraTabPageControl1.Controls.Add(Me.chkImportivatMinicrossStejny)
        Me.UltraTabPageControl1.Controls.Add(Me.cboObjednaciKod)
        Me.UltraTabPageControl1.Controls.Add(Me.chkOdstranitMezery)
        Me.UltraTabPageControl1.Controls.Add(Me.chkExportDiff)
        Me.UltraTabPageControl1.Controls.Add(Me.cboDodavatel)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(716, 334)
        '
        'UltraLabel9
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance1
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel9.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel9.Location = New System.Drawing.Point(11, 197)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel9.TabIndex = 434
        Me.UltraLabel9.Tag = ""
        Me.UltraLabel9.Text = "Množství v balení:"
        '
        'cboMnozstvivBaleni
        '
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Me.cboMnozstvivBaleni.Appearance = Appearance2
        Me.cboMnozstvivBaleni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMnozstvivBaleni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboMnozstvivBaleni.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboMnozstvivBaleni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboMnozstvivBaleni.Location = New System.Drawing.Point(227, 196)
        Me.cboMnozstvivBaleni.Name = "cboMnozstvivBaleni"
        Me.cboMnozstvivBaleni.Size = New System.Drawing.Size(237, 20)
        Me.cboMnozstvivBaleni.TabIndex = 433
        Me.cboMnozstvivBaleni.Tag = ""
        Me.cboMnozstvivBaleni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel7
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance3
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel7.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel7.Location = New System.Drawing.Point(11, 175)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel7.TabIndex = 432
        Me.UltraLabel7.Tag = ""
        Me.UltraLabel7.Text = "Prefix:"
        '
        'cboPrefix
        '
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Me.cboPrefix.Appearance = Appearance4
        Me.cboPrefix.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPrefix.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboPrefix.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboPrefix.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboPrefix.Location = New System.Drawing.Point(227, 174)
        Me.cboPrefix.Name = "cboPrefix"
        Me.cboPrefix.Size = New System.Drawing.Size(237, 20)
        Me.cboPrefix.TabIndex = 431
        Me.cboPrefix.Tag = ""
        Me.cboPrefix.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkOverene
        '
        Me.chkOverene.BackColor = System.Drawing.Color.Transparent
        Me.chkOverene.Location = New System.Drawing.Point(227, 266)
        Me.chkOverene.Name = "chkOverene"
        Me.chkOverene.Size = New System.Drawing.Size(237, 20)
        Me.chkOverene.TabIndex = 430
        Me.chkOverene.Tag = ""
        Me.chkOverene.Text = "Označit položky jako ověřené"
        Me.chkOverene.UseVisualStyleBackColor = False
        '
        'UltraLabel6
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance5
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel6.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel6.Location = New System.Drawing.Point(11, 241)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel6.TabIndex = 429
        Me.UltraLabel6.Tag = ""
        Me.UltraLabel6.Text = "Čárový kód:"
        '
        'cboDodavatelBarcode
        '
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Me.cboDodavatelBarcode.Appearance = Appearance6
        Me.cboDodavatelBarcode.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDodavatelBarcode.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboDodavatelBarcode.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboDodavatelBarcode.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboDodavatelBarcode.Location = New System.Drawing.Point(227, 240)
        Me.cboDodavatelBarcode.Name = "cboDodavatelBarcode"
        Me.cboDodavatelBarcode.Size = New System.Drawing.Size(237, 20)
        Me.cboDodavatelBarcode.TabIndex = 428
        Me.cboDodavatelBarcode.Tag = ""
        Me.cboDodavatelBarcode.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance7
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel5.Location = New System.Drawing.Point(11, 219)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel5.TabIndex = 427
        Me.UltraLabel5.Tag = ""
        Me.UltraLabel5.Text = "Název položky:"
        '
        'cboDodavatelNazev
        '
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Me.cboDodavatelNazev.Appearance = Appearance8
        Me.cboDodavatelNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDodavatelNazev.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboDodavatelNazev.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboDodavatelNazev.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboDodavatelNazev.Location = New System.Drawing.Point(227, 218)
        Me.cboDodavatelNazev.Name = "cboDodavatelNazev"
        Me.cboDodavatelNazev.Size = New System.Drawing.Size(237, 20)
        Me.cboDodavatelNazev.TabIndex = 426
        Me.cboDodavatelNazev.Tag = ""
        Me.cboDodavatelNazev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance9
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel4.Location = New System.Drawing.Point(11, 153)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel4.TabIndex = 425
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Výrobce/značka:"
        '
        'cboObjednaciKodZnacka
        '
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Me.cboObjednaciKodZnacka.Appearance = Appearance10
        Me.cboObjednaciKodZnacka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObjednaciKodZnacka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboObjednaciKodZnacka.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboObjednaciKodZnacka.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboObjednaciKodZnacka.Location = New System.Drawing.Point(227, 152)
        Me.cboObjednaciKodZnacka.Name = "cboObjednaciKodZnacka"
        Me.cboObjednaciKodZnacka.Size = New System.Drawing.Size(237, 20)
        Me.cboObjednaciKodZnacka.TabIndex = 424
        Me.cboObjednaciKodZnacka.Tag = ""
        Me.cboObjednaciKodZnacka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance11
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(10, 131)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel3.TabIndex = 423
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Objednací kód:"
        '
        'UltraLabel1
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance12
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(10, 109)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel1.TabIndex = 422
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Dodavatel:"
        '
        'UltraLabel8
        '
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance13
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(10, 16)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(213, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'cbo_CisloSkupiny
        '
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Me.cbo_CisloSkupiny.Appearance = Appearance14
        Me.cbo_CisloSkupiny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_CisloSkupiny.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cbo_CisloSkupiny.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cbo_CisloSkupiny.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cbo_CisloSkupiny.Location = New System.Drawing.Point(228, 39)
        Me.cbo_CisloSkupiny.Name = "cbo_CisloSkupiny"
        Me.cbo_CisloSkupiny.Size = New System.Drawing.Size(313, 20)
        Me.cbo_CisloSkupiny.TabIndex = 338
        Me.cbo_CisloSkupiny.Tag = ""
        Me.cbo_CisloSkupiny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_Vyrobce
        '
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Me.cbo_Vyrobce.Appearance = Appearance15
        Me.cbo_Vyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Vyrobce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cbo_Vyrobce.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cbo_Vyrobce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cbo_Vyrobce.Location = New System.Drawing.Point(228, 60)
        Me.cbo_Vyrobce.Name = "cbo_Vyrobce"
        Me.cbo_Vyrobce.Size = New System.Drawing.Size(471, 20)
        Me.cbo_Vyrobce.TabIndex = 340
        Me.cbo_Vyrobce.Tag = ""
        Me.cbo_Vyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label16
        '
        Appearance16.ForeColor = System.Drawing.Color.Black
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance16
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(5, 38)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(217, 20)
        Me.Label16.TabIndex = 343
        Me.Label16.Tag = ""
        Me.Label16.Text = "Číslo skupiny :"
        '
        'UltraLabel2
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.ForeColor = System.Drawing.Color.Black
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance17
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(5, 60)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(218, 19)
        Me.UltraLabel2.TabIndex = 345
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Výrobce/značka :"
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.dBase
        Me.CtlDataSource1.Location = New System.Drawing.Point(228, 16)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(471, 21)
        Me.CtlDataSource1.TabIndex = 346
        Me.CtlDataSource1.Tag = ""
        '
        'chkImportivatMinicrossStejny
        '
        Me.chkImportivatMinicrossStejny.BackColor = System.Drawing.Color.Transparent
        Me.chkImportivatMinicrossStejny.Location = New System.Drawing.Point(470, 129)
        Me.chkImportivatMinicrossStejny.Name = "chkImportivatMinicrossStejny"
        Me.chkImportivatMinicrossStejny.Size = New System.Drawing.Size(243, 20)
        Me.chkImportivatMinicrossStejny.TabIndex = 406
        Me.chkImportivatMinicrossStejny.Tag = ""
        Me.chkImportivatMinicrossStejny.Text = "Objednací kód je stejný jako číslo skupiny"
        Me.chkImportivatMinicrossStejny.UseVisualStyleBackColor = False
        '
        'cboObjednaciKod
        '
        Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Me.cboObjednaciKod.Appearance = Appearance18
        Me.cboObjednaciKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObjednaciKod.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboObjednaciKod.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboObjednaciKod.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboObjednaciKod.Location = New System.Drawing.Point(227, 130)
        Me.cboObjednaciKod.Name = "cboObjednaciKod"
        Me.cboObjednaciKod.Size = New System.Drawing.Size(237, 20)
        Me.cboObjednaciKod.TabIndex = 402
        Me.cboObjednaciKod.Tag = ""
        Me.cboObjednaciKod.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkOdstranitMezery
        '
        Me.chkOdstranitMezery.BackColor = System.Drawing.Color.Transparent
        Me.chkOdstranitMezery.Checked = True
        Me.chkOdstranitMezery.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOdstranitMezery.Location = New System.Drawing.Point(544, 38)
        Me.chkOdstranitMezery.Name = "chkOdstranitMezery"
        Me.chkOdstranitMezery.Size = New System.Drawing.Size(155, 20)
        Me.chkOdstranitMezery.TabIndex = 385
        Me.chkOdstranitMezery.Tag = ""
        Me.chkOdstranitMezery.Text = "Odstranit mezery"
        Me.chkOdstranitMezery.UseVisualStyleBackColor = False
        '
        'chkExportDiff
        '
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Appearance19.TextHAlignAsString = "Left"
        Me.chkExportDiff.Appearance = Appearance19
        Me.chkExportDiff.AutoTranslate = True
        Me.chkExportDiff.BackColor = System.Drawing.Color.Transparent
        Me.chkExportDiff.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkExportDiff.Location = New System.Drawing.Point(228, 86)
        Me.chkExportDiff.Name = "chkExportDiff"
        Me.chkExportDiff.Size = New System.Drawing.Size(471, 20)
        Me.chkExportDiff.TabIndex = 386
        Me.chkExportDiff.Tag = ""
        Me.chkExportDiff.Text = "Nabídnout uložení databáze nenalezených karet do souboru"
        '
        'cboDodavatel
        '
        Me.cboDodavatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance21.Image = Global.Ixleza.Partneri.My.Resources.Resources.Find_16
        Appearance21.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance21.TextHAlignAsString = "Center"
        EditorButton2.Appearance = Appearance21
        EditorButton2.Key = "Find"
        Appearance22.Image = Global.Ixleza.Partneri.My.Resources.Resources.Shortcut_16
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton1.Appearance = Appearance22
        EditorButton1.Key = "Edit"
        Appearance26.Image = Global.Ixleza.Partneri.My.Resources.Resources.Refresh_16
        Appearance26.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton3.Appearance = Appearance26
        EditorButton3.Key = "Refresh"
        Me.cboDodavatel.ButtonsRight.Add(EditorButton2)
        Me.cboDodavatel.ButtonsRight.Add(EditorButton1)
        Me.cboDodavatel.ButtonsRight.Add(EditorButton3)
        Me.cboDodavatel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboDodavatel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboDodavatel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboDodavatel.Location = New System.Drawing.Point(227, 109)
        Me.cboDodavatel.Name = "cboDodavatel"
        Me.cboDodavatel.Size = New System.Drawing.Size(474, 19)
        Me.cboDodavatel.TabIndex = 391
        Me.cboDodavatel.Tag = ""
        Me.cboDodavatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.txtResults)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(716, 334)
        '
        'txtResults
        '
        Me.txtResults.AlwaysInEditMode = True
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Me.txtResults.Appearance = Appearance20
        Me.txtResults.AutoTranslate = True
        Me.txtResults.BackColor = System.Drawing.Color.Transparent
        Me.txtResults.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.txtResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtResults.Location = New System.Drawing.Point(0, 0)
        Me.txtResults.Multiline = True
        Me.txtResults.Name = "txtResults"
        Me.txtResults.ReadOnly = True
        Me.txtResults.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResults.Size = New System.Drawing.Size(716, 334)
        Me.txtResults.TabIndex = 0
        Me.txtResults.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tbImport)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(716, 334)
        Me.Panel1.TabIndex = 254
        '
        'tbImport
        '
        Me.tbImport.AutoTranslate = True
        Me.tbImport.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbImport.Controls.Add(Me.UltraTabPageControl1)
        Me.tbImport.Controls.Add(Me.UltraTabPageControl2)
        Me.tbImport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbImport.Location = New System.Drawing.Point(0, 0)
        Me.tbImport.Name = "tbImport"
        Me.tbImport.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbImport.Size = New System.Drawing.Size(716, 334)
        Me.tbImport.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.tbImport.TabIndex = 421
        Tab2.TabPage = Me.UltraTabPageControl1
        Tab2.Text = "tab1"
        Tab3.TabPage = Me.UltraTabPageControl2
        Tab3.Text = "tab2"
        Me.tbImport.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {Tab2, Tab3})
        Me.tbImport.UseAppStyling = False
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(716, 334)
        '
        'lblImportInfo
        '
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.FontData.Name = "Tahoma"
        Appearance23.FontData.SizeInPoints = 10.0!
        Appearance23.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance23.TextHAlignAsString = "Left"
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = Appearance23
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(12, 4)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(475, 19)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Tag = "<LS:229#>"
        Me.lblImportInfo.Text = "Číslo skupiny :"
        '
        'UltraProgressBar1
        '
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Appearance24.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance24
        Me.UltraProgressBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.WindowsVista
        Appearance25.BackColor = System.Drawing.Color.MidnightBlue
        Appearance25.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37Bright
        Me.UltraProgressBar1.FillAppearance = Appearance25
        Me.UltraProgressBar1.Location = New System.Drawing.Point(12, 24)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(376, 18)
        Me.UltraProgressBar1.TabIndex = 337
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar1.Value = 70
        '
        'BtnStart
        '
        Me.BtnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnStart.Location = New System.Drawing.Point(490, 11)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(67, 23)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = "<LS:230#>"
        Me.BtnStart.Text = "Spustit"
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.lblImportInfo)
        Me.pnButtons.Controls.Add(Me.UltraProgressBar1)
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 369)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(716, 46)
        Me.pnButtons.TabIndex = 253
        '
        'btnStop
        '
        Me.btnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnStop.Location = New System.Drawing.Point(563, 11)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(67, 23)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:231#>"
        Me.btnStop.Text = "Zastavit"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(636, 11)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:232#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 1, 22, 11, 9, 13, 772)
        Me.IFormMainBar1.DateTo = New Date(2016, 1, 22, 11, 9, 13, 772)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Empty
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
        Me.IFormMainBar1.Size = New System.Drawing.Size(716, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Ytd
        Me.IFormMainBar1.TabIndex = 261
        Me.IFormMainBar1.Text = "Importu převodníku dodavatele"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'ImportMinicross
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(716, 415)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "ImportMinicross"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Import převodníku dodavatele"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.cboMnozstvivBaleni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDodavatelBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDodavatelNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObjednaciKodZnacka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObjednaciKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportDiff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.txtResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.tbImport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbImport.ResumeLayout(False)
        Me.pnButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_Vyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_CisloSkupiny As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents chkOdstranitMezery As System.Windows.Forms.CheckBox
    Friend WithEvents chkExportDiff As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboDodavatel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboObjednaciKod As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkImportivatMinicrossStejny As System.Windows.Forms.CheckBox
    Friend WithEvents tbImport As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtResults As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents cboObjednaciKodZnacka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents cboDodavatelBarcode As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents cboDodavatelNazev As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkOverene As System.Windows.Forms.CheckBox
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents cboPrefix As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents cboMnozstvivBaleni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
End Class
