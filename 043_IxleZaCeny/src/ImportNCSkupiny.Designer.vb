<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportNCSkupiny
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
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance25 As Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportNCSkupiny))
        Appearance7 = New Infragistics.Win.Appearance
        Appearance11 = New Infragistics.Win.Appearance
        Appearance12 = New Infragistics.Win.Appearance
        Appearance13 = New Infragistics.Win.Appearance
        Appearance14 = New Infragistics.Win.Appearance
        Appearance22 = New Infragistics.Win.Appearance
        Appearance21 = New Infragistics.Win.Appearance
        Appearance23 = New Infragistics.Win.Appearance
        Appearance25 = New Infragistics.Win.Appearance
        Appearance26 = New Infragistics.Win.Appearance
        Appearance27 = New Infragistics.Win.Appearance
        Appearance10 = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chkPrepsatZamcene = New Ixleza.Controls.IStandardCheckBox
        Me.chkPrepocitatMoc = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.cboRegionalniCeniky = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboMoc = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.cbo_CisloSkupiny = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cbo_Vyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.CtlDataSource1 = New Core.ctlDataSource
        Me.chkOdstranitMezery = New System.Windows.Forms.CheckBox
        Me.chkExportDiff = New Ixleza.Controls.IStandardCheckBox
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtResults = New Ixleza.Controls.ITextEditor
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.tbImport = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.lblImportInfo = New Ixleza.Controls.ILabel
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.BtnStart = New Ixleza.Controls.IStandardButton
        Me.btnStop = New Ixleza.Controls.IStandardButton
        Me.btnCancel = New Ixleza.Controls.IStandardButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.IxlezaCaption1 = New Core.IxlezaCaption
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.chkPrepsatZamcene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrepocitatMoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRegionalniCeniky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportDiff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.txtResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.tbImport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbImport.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.chkPrepsatZamcene)
        Me.UltraTabPageControl1.Controls.Add(Me.chkPrepocitatMoc)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl1.Controls.Add(Me.cboRegionalniCeniky)
        Me.UltraTabPageControl1.Controls.Add(Me.cboMoc)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl1.Controls.Add(Me.cbo_CisloSkupiny)
        Me.UltraTabPageControl1.Controls.Add(Me.cbo_Vyrobce)
        Me.UltraTabPageControl1.Controls.Add(Me.Label16)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Controls.Add(Me.CtlDataSource1)
        Me.UltraTabPageControl1.Controls.Add(Me.chkOdstranitMezery)
        Me.UltraTabPageControl1.Controls.Add(Me.chkExportDiff)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(767, 285)
        '
        'chkPrepsatZamcene
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.ForeColor = System.Drawing.Color.Crimson
        Appearance1.TextHAlignAsString = "Left"
        Me.chkPrepsatZamcene.Appearance = Appearance1
        Me.chkPrepsatZamcene.AutoTranslate = True
        Me.chkPrepsatZamcene.BackColor = System.Drawing.Color.Transparent
        Me.chkPrepsatZamcene.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPrepsatZamcene.Location = New System.Drawing.Point(216, 191)
        Me.chkPrepsatZamcene.Name = "chkPrepsatZamcene"
        Me.chkPrepsatZamcene.Size = New System.Drawing.Size(471, 20)
        Me.chkPrepsatZamcene.TabIndex = 429
        Me.chkPrepsatZamcene.Tag = ""
        Me.chkPrepsatZamcene.Text = "Přepsat karty se zamknutým nastavením"
        '
        'chkPrepocitatMoc
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.TextHAlignAsString = "Left"
        Me.chkPrepocitatMoc.Appearance = Appearance2
        Me.chkPrepocitatMoc.AutoTranslate = True
        Me.chkPrepocitatMoc.BackColor = System.Drawing.Color.Transparent
        Me.chkPrepocitatMoc.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPrepocitatMoc.Location = New System.Drawing.Point(216, 165)
        Me.chkPrepocitatMoc.Name = "chkPrepocitatMoc"
        Me.chkPrepocitatMoc.Size = New System.Drawing.Size(438, 20)
        Me.chkPrepocitatMoc.TabIndex = 428
        Me.chkPrepocitatMoc.Tag = ""
        Me.chkPrepocitatMoc.Text = "Vypočítat po importu nové maloobchodní ceny (MOC)"
        '
        'UltraLabel1
        '
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(-1, 112)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(211, 20)
        Me.UltraLabel1.TabIndex = 427
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Regionální ceník:"
        '
        'cboRegionalniCeniky
        '
        Me.cboRegionalniCeniky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRegionalniCeniky.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboRegionalniCeniky.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboRegionalniCeniky.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRegionalniCeniky.Location = New System.Drawing.Point(216, 113)
        Me.cboRegionalniCeniky.Name = "cboRegionalniCeniky"
        Me.cboRegionalniCeniky.Size = New System.Drawing.Size(313, 19)
        Me.cboRegionalniCeniky.TabIndex = 426
        Me.cboRegionalniCeniky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboMoc
        '
        Appearance6.Image = resources.GetObject("Appearance4.Image")
        Me.cboMoc.Appearance = Appearance6
        Me.cboMoc.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMoc.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboMoc.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboMoc.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMoc.Location = New System.Drawing.Point(216, 91)
        Me.cboMoc.Name = "cboMoc"
        Me.cboMoc.Size = New System.Drawing.Size(313, 20)
        Me.cboMoc.TabIndex = 423
        Me.cboMoc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance7
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(-1, 91)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(211, 19)
        Me.UltraLabel3.TabIndex = 424
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Nákupní cena (NC):"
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
        Me.UltraLabel8.Location = New System.Drawing.Point(4, 23)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(206, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Databáze k importu:"
        '
        'cbo_CisloSkupiny
        '
        Appearance12.Image = resources.GetObject("Appearance7.Image")
        Me.cbo_CisloSkupiny.Appearance = Appearance12
        Me.cbo_CisloSkupiny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_CisloSkupiny.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cbo_CisloSkupiny.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cbo_CisloSkupiny.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_CisloSkupiny.Location = New System.Drawing.Point(216, 47)
        Me.cbo_CisloSkupiny.Name = "cbo_CisloSkupiny"
        Me.cbo_CisloSkupiny.Size = New System.Drawing.Size(313, 20)
        Me.cbo_CisloSkupiny.TabIndex = 338
        Me.cbo_CisloSkupiny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_Vyrobce
        '
        Appearance13.Image = resources.GetObject("Appearance8.Image")
        Me.cbo_Vyrobce.Appearance = Appearance13
        Me.cbo_Vyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Vyrobce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cbo_Vyrobce.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cbo_Vyrobce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_Vyrobce.Location = New System.Drawing.Point(216, 69)
        Me.cbo_Vyrobce.Name = "cbo_Vyrobce"
        Me.cbo_Vyrobce.Size = New System.Drawing.Size(313, 20)
        Me.cbo_Vyrobce.TabIndex = 340
        Me.cbo_Vyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        Me.Label16.Location = New System.Drawing.Point(-1, 46)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(211, 20)
        Me.Label16.TabIndex = 343
        Me.Label16.Tag = ""
        Me.Label16.Text = "Číslo skupiny:"
        '
        'UltraLabel2
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.ForeColor = System.Drawing.Color.Black
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance22
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(-1, 69)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(211, 19)
        Me.UltraLabel2.TabIndex = 345
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Výrobce/značka:"
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.Excel
        Me.CtlDataSource1.Location = New System.Drawing.Point(216, 23)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(471, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'chkOdstranitMezery
        '
        Me.chkOdstranitMezery.BackColor = System.Drawing.Color.Transparent
        Me.chkOdstranitMezery.Checked = True
        Me.chkOdstranitMezery.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOdstranitMezery.Location = New System.Drawing.Point(532, 47)
        Me.chkOdstranitMezery.Name = "chkOdstranitMezery"
        Me.chkOdstranitMezery.Size = New System.Drawing.Size(155, 20)
        Me.chkOdstranitMezery.TabIndex = 385
        Me.chkOdstranitMezery.Tag = ""
        Me.chkOdstranitMezery.Text = "Odstranit mezery"
        Me.chkOdstranitMezery.UseVisualStyleBackColor = False
        '
        'chkExportDiff
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.TextHAlignAsString = "Left"
        Me.chkExportDiff.Appearance = Appearance10
        Me.chkExportDiff.AutoTranslate = True
        Me.chkExportDiff.BackColor = System.Drawing.Color.Transparent
        Me.chkExportDiff.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkExportDiff.Checked = True
        Me.chkExportDiff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExportDiff.Location = New System.Drawing.Point(216, 139)
        Me.chkExportDiff.Name = "chkExportDiff"
        Me.chkExportDiff.Size = New System.Drawing.Size(471, 20)
        Me.chkExportDiff.TabIndex = 386
        Me.chkExportDiff.Tag = ""
        Me.chkExportDiff.Text = "Nabídnout uložení databáze nenalezených karet do souboru"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.txtResults)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(767, 285)
        '
        'txtResults
        '
        Me.txtResults.AlwaysInEditMode = True
        Appearance21.BackColor = System.Drawing.Color.White
        Me.txtResults.Appearance = Appearance21
        Me.txtResults.AutoTranslate = True
        Me.txtResults.BackColor = System.Drawing.Color.White
        Me.txtResults.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.txtResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtResults.Location = New System.Drawing.Point(0, 0)
        Me.txtResults.Multiline = True
        Me.txtResults.Name = "txtResults"
        Me.txtResults.ReadOnly = True
        Me.txtResults.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResults.Size = New System.Drawing.Size(767, 285)
        Me.txtResults.TabIndex = 0
        Me.txtResults.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tbImport)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(767, 285)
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
        Me.tbImport.Size = New System.Drawing.Size(767, 285)
        Me.tbImport.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2003
        Me.tbImport.TabIndex = 421
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "tab1"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "tab2"
        Me.tbImport.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.tbImport.UseAppStyling = False
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(767, 285)
        '
        'lblImportInfo
        '
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.FontData.Name = "Tahoma"
        Appearance25.FontData.SizeInPoints = 10.0!
        Appearance25.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance25.TextHAlignAsString = "Left"
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = Appearance25
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(6, 0)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(475, 19)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Tag = ""
        Me.lblImportInfo.Text = "Číslo skupiny :"
        '
        'UltraProgressBar1
        '
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Appearance26.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance26
        Me.UltraProgressBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.WindowsVista
        Appearance27.BackColor = System.Drawing.Color.MidnightBlue
        Appearance27.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom75
        Me.UltraProgressBar1.FillAppearance = Appearance27
        Me.UltraProgressBar1.Location = New System.Drawing.Point(6, 20)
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
        Me.BtnStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStart.Location = New System.Drawing.Point(533, 9)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(72, 25)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = ""
        Me.BtnStart.Text = "Spustit"
        '
        'btnStop
        '
        Me.btnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnStop.Location = New System.Drawing.Point(609, 9)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(72, 25)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = ""
        Me.btnStop.Text = "Zastavit"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(685, 9)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 25)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = ""
        Me.btnCancel.Text = "Zavřít"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.btnStop)
        Me.Panel2.Controls.Add(Me.BtnStart)
        Me.Panel2.Controls.Add(Me.UltraLabel4)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.UltraProgressBar1)
        Me.Panel2.Controls.Add(Me.lblImportInfo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 333)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(767, 44)
        Me.Panel2.TabIndex = 385
        '
        'UltraLabel4
        '
        Appearance23.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance23.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel4.Appearance = Appearance23
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(767, 1)
        Me.UltraLabel4.TabIndex = 9
        Me.UltraLabel4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.AutoTranslate = True
        Me.IxlezaCaption1.Caption = "Import nákupních cen (NC)"
        Me.IxlezaCaption1.DateFrom = New Date(2014, 7, 20, 14, 0, 17, 3)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2014, 7, 20, 14, 0, 17, 3)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.Nic
        Me.IxlezaCaption1.Description = "Provedení importu nákupních cen"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.Resources.Import_24
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(767, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.StartDate
        Me.IxlezaCaption1.TabIndex = 256
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.p5000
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
        'ImportNCSkupiny
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(767, 377)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "ImportNCSkupiny"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Import nákupních cen (NC)"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.chkPrepsatZamcene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrepocitatMoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRegionalniCeniky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportDiff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.txtResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.tbImport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbImport.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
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
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents chkOdstranitMezery As System.Windows.Forms.CheckBox
    Friend WithEvents chkExportDiff As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents tbImport As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtResults As Ixleza.Controls.ITextEditor
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents cboMoc As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboRegionalniCeniky As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkPrepocitatMoc As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPrepsatZamcene As Ixleza.Controls.IStandardCheckBox
End Class
