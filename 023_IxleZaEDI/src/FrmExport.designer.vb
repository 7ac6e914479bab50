Partial Class FrmExport
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmExport))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnSettings = New Ixleza.Controls.IFormButton
        Me.btnSelectFile = New Ixleza.Controls.IFormButton
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.gbPodleData = New Infragistics.Win.Misc.UltraGroupBox
        Me.dtmDo = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.dtmOd = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.cboStrediska = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtFile = New Ixleza.Controls.ITextEditor
        Me.lblDir = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.cboExportType = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.gpTypDoc = New Ixleza.Controls.IGroupBox
        Me.cmbZahranicni = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cmbTypDoc1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.gbTypDokumentu = New Infragistics.Win.Misc.UltraGroupBox
        Me.optTypDokladu = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.chkEANOnly = New Ixleza.Controls.IStandardCheckBox
        Me.txtLink = New System.Windows.Forms.TextBox
        Me.ILabel4 = New Ixleza.Controls.ILabel
        Me.chkArchive = New Ixleza.Controls.IStandardCheckBox
        Me.chkEshopOnly = New Ixleza.Controls.IStandardCheckBox
        Me.btnDeleteCustomer = New Infragistics.Win.Misc.UltraButton
        Me.btnAddCustomer = New Infragistics.Win.Misc.UltraButton
        Me.chkStorageOnly = New Ixleza.Controls.IStandardCheckBox
        Me.cmbDocType = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.btnSetExport_PriceList = New Ixleza.Controls.IFormButton
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.ILabel9 = New Ixleza.Controls.ILabel
        Me.cmbCustomer = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btnStop = New Ixleza.Controls.IFormButton
        Me.btnStart = New Ixleza.Controls.IFormButton
        Me.btnNahled = New Ixleza.Controls.IFormButton
        Me.chkZamknoutDoklady = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.lblCurrentStepText = New Ixleza.Controls.ILabel
        Me.UPGCurrent = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.lblTotatlStepsText = New Ixleza.Controls.ILabel
        Me.UPGTotal = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel
        Me.tbcExportType = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.gbPodleData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPodleData.SuspendLayout()
        CType(Me.dtmDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtmOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStrediska, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboExportType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpTypDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpTypDoc.SuspendLayout()
        CType(Me.cmbZahranicni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTypDoc1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbTypDokumentu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbTypDokumentu.SuspendLayout()
        CType(Me.optTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.chkEANOnly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkArchive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEshopOnly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkStorageOnly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDocType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.chkZamknoutDoklady, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.tbcExportType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcExportType.SuspendLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(756, 267)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnSettings)
        Me.Panel1.Controls.Add(Me.btnSelectFile)
        Me.Panel1.Controls.Add(Me.ILabel3)
        Me.Panel1.Controls.Add(Me.gbPodleData)
        Me.Panel1.Controls.Add(Me.UltraLabel6)
        Me.Panel1.Controls.Add(Me.cboStrediska)
        Me.Panel1.Controls.Add(Me.txtFile)
        Me.Panel1.Controls.Add(Me.lblDir)
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.cboExportType)
        Me.Panel1.Controls.Add(Me.gpTypDoc)
        Me.Panel1.Controls.Add(Me.gbTypDokumentu)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(756, 267)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel1.TabIndex = 460
        '
        'btnSettings
        '
        Me.btnSettings.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSettings.AutoTranslate = True
        Me.btnSettings.BackColor = System.Drawing.Color.Transparent
        Me.btnSettings.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Silver
        Me.btnSettings.Image = Nothing
        Me.btnSettings.Location = New System.Drawing.Point(595, 18)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(145, 28)
        Me.InboxControlStyler1.SetStyleSettings(Me.btnSettings, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.btnSettings.TabIndex = 472
        Me.btnSettings.Text = "Nastavení exportu"
        '
        'btnSelectFile
        '
        Me.btnSelectFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectFile.AutoTranslate = True
        Me.btnSelectFile.BackColor = System.Drawing.Color.Transparent
        Me.btnSelectFile.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Silver
        Me.btnSelectFile.Image = Nothing
        Me.btnSelectFile.Location = New System.Drawing.Point(595, 224)
        Me.btnSelectFile.Name = "btnSelectFile"
        Me.btnSelectFile.Size = New System.Drawing.Size(145, 28)
        Me.InboxControlStyler1.SetStyleSettings(Me.btnSelectFile, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.btnSelectFile.TabIndex = 471
        Me.btnSelectFile.Text = "Vybrat"
        '
        'ILabel3
        '
        Me.ILabel3.AutoSize = True
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Location = New System.Drawing.Point(26, 45)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(88, 14)
        Me.ILabel3.TabIndex = 467
        Me.ILabel3.Tag = "<LS:8#>"
        Me.ILabel3.Text = "Typ dokumentu :"
        '
        'gbPodleData
        '
        Me.gbPodleData.Controls.Add(Me.dtmDo)
        Me.gbPodleData.Controls.Add(Me.dtmOd)
        Me.gbPodleData.Controls.Add(Me.UltraLabel4)
        Me.gbPodleData.Controls.Add(Me.UltraLabel5)
        Me.gbPodleData.Location = New System.Drawing.Point(120, 133)
        Me.gbPodleData.Name = "gbPodleData"
        Me.gbPodleData.Size = New System.Drawing.Size(463, 61)
        Me.gbPodleData.TabIndex = 464
        '
        'dtmDo
        '
        Me.dtmDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtmDo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.dtmDo.DateTime = New Date(2012, 2, 24, 0, 0, 0, 0)
        Me.dtmDo.Location = New System.Drawing.Point(343, 18)
        Me.dtmDo.Name = "dtmDo"
        Me.dtmDo.Size = New System.Drawing.Size(85, 19)
        Me.dtmDo.TabIndex = 443
        Me.dtmDo.Value = New Date(2012, 2, 24, 0, 0, 0, 0)
        '
        'dtmOd
        '
        Me.dtmOd.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtmOd.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.dtmOd.DateTime = New Date(2012, 2, 24, 0, 0, 0, 0)
        Me.dtmOd.Location = New System.Drawing.Point(153, 18)
        Me.dtmOd.Name = "dtmOd"
        Me.dtmOd.Size = New System.Drawing.Size(85, 19)
        Me.dtmOd.TabIndex = 442
        Me.dtmOd.Value = New Date(2012, 2, 24, 0, 0, 0, 0)
        '
        'UltraLabel4
        '
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(88, 21)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(59, 14)
        Me.UltraLabel4.TabIndex = 444
        Me.UltraLabel4.Tag = "<LS:9#>"
        Me.UltraLabel4.Text = "Datum od :"
        '
        'UltraLabel5
        '
        Me.UltraLabel5.AutoSize = True
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(278, 21)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(59, 14)
        Me.UltraLabel5.TabIndex = 445
        Me.UltraLabel5.Tag = "<LS:10#>"
        Me.UltraLabel5.Text = "Datum do :"
        '
        'UltraLabel6
        '
        Me.UltraLabel6.AutoSize = True
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(11, 204)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(102, 14)
        Me.UltraLabel6.TabIndex = 463
        Me.UltraLabel6.Tag = ""
        Me.UltraLabel6.Text = "Data pro středisko :"
        '
        'cboStrediska
        '
        Me.cboStrediska.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboStrediska.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cboStrediska.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboStrediska.Location = New System.Drawing.Point(119, 200)
        Me.cboStrediska.Name = "cboStrediska"
        Me.cboStrediska.Size = New System.Drawing.Size(464, 19)
        Me.cboStrediska.TabIndex = 462
        '
        'txtFile
        '
        Me.txtFile.AutoTranslate = True
        Me.txtFile.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtFile.Location = New System.Drawing.Point(118, 228)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.ReadOnly = True
        Me.txtFile.Size = New System.Drawing.Size(465, 19)
        Me.txtFile.TabIndex = 459
        '
        'lblDir
        '
        Me.lblDir.AutoSize = True
        Me.lblDir.AutoTranslate = True
        Me.lblDir.Location = New System.Drawing.Point(21, 232)
        Me.lblDir.Name = "lblDir"
        Me.lblDir.Size = New System.Drawing.Size(91, 14)
        Me.lblDir.TabIndex = 458
        Me.lblDir.Tag = "<LS:11#>"
        Me.lblDir.Text = "Výstupní soubor :"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(33, 133)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(81, 14)
        Me.UltraLabel2.TabIndex = 457
        Me.UltraLabel2.Tag = "<LS:8#>"
        Me.UltraLabel2.Text = "Upřesnění dat :"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(44, 21)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(70, 14)
        Me.UltraLabel1.TabIndex = 456
        Me.UltraLabel1.Tag = "<LS:7#>"
        Me.UltraLabel1.Text = "Typ exportu :"
        '
        'cboExportType
        '
        Me.cboExportType.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboExportType.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cboExportType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboExportType.Location = New System.Drawing.Point(119, 18)
        Me.cboExportType.Name = "cboExportType"
        Me.cboExportType.Size = New System.Drawing.Size(463, 19)
        Me.cboExportType.TabIndex = 455
        '
        'gpTypDoc
        '
        Me.gpTypDoc.AutoTranslate = True
        Me.gpTypDoc.Controls.Add(Me.cmbZahranicni)
        Me.gpTypDoc.Controls.Add(Me.cmbTypDoc1)
        Me.gpTypDoc.Controls.Add(Me.ILabel1)
        Me.gpTypDoc.Location = New System.Drawing.Point(119, 46)
        Me.gpTypDoc.Name = "gpTypDoc"
        Me.gpTypDoc.Size = New System.Drawing.Size(463, 81)
        Me.gpTypDoc.TabIndex = 468
        '
        'cmbZahranicni
        '
        Me.cmbZahranicni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbZahranicni.Location = New System.Drawing.Point(153, 40)
        Me.cmbZahranicni.Name = "cmbZahranicni"
        Me.cmbZahranicni.Size = New System.Drawing.Size(294, 21)
        Me.cmbZahranicni.TabIndex = 461
        '
        'cmbTypDoc1
        '
        Me.cmbTypDoc1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbTypDoc1.Location = New System.Drawing.Point(153, 13)
        Me.cmbTypDoc1.Name = "cmbTypDoc1"
        Me.cmbTypDoc1.Size = New System.Drawing.Size(294, 21)
        Me.cmbTypDoc1.TabIndex = 460
        '
        'ILabel1
        '
        Me.ILabel1.AutoSize = True
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(16, 17)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(88, 14)
        Me.ILabel1.TabIndex = 457
        Me.ILabel1.Tag = "<LS:7#>"
        Me.ILabel1.Text = "Typ dokumentu :"
        '
        'gbTypDokumentu
        '
        Me.gbTypDokumentu.Controls.Add(Me.optTypDokladu)
        Me.gbTypDokumentu.Location = New System.Drawing.Point(120, 43)
        Me.gbTypDokumentu.Name = "gbTypDokumentu"
        Me.gbTypDokumentu.Size = New System.Drawing.Size(462, 84)
        Me.gbTypDokumentu.TabIndex = 465
        Me.gbTypDokumentu.Text = "Typ dokumentu"
        '
        'optTypDokladu
        '
        Me.optTypDokladu.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        ValueListItem1.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem1.DataValue = CType(0, Short)
        ValueListItem1.DisplayText = "Faktury"
        ValueListItem2.DataValue = CType(2, Short)
        ValueListItem2.DisplayText = "Dobropisy"
        ValueListItem8.DataValue = CType(1, Short)
        ValueListItem8.DisplayText = "Faktury zahraniční"
        ValueListItem9.DataValue = CType(3, Short)
        ValueListItem9.DisplayText = "Dobropisy zahraniční"
        Me.optTypDokladu.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem8, ValueListItem9})
        Me.optTypDokladu.ItemSpacingHorizontal = 30
        Me.optTypDokladu.ItemSpacingVertical = 15
        Me.optTypDokladu.Location = New System.Drawing.Point(15, 14)
        Me.optTypDokladu.Name = "optTypDokladu"
        Me.optTypDokladu.Size = New System.Drawing.Size(276, 62)
        Me.optTypDokladu.TabIndex = 455
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(756, 267)
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.chkEANOnly)
        Me.Panel3.Controls.Add(Me.txtLink)
        Me.Panel3.Controls.Add(Me.ILabel4)
        Me.Panel3.Controls.Add(Me.chkArchive)
        Me.Panel3.Controls.Add(Me.chkEshopOnly)
        Me.Panel3.Controls.Add(Me.btnDeleteCustomer)
        Me.Panel3.Controls.Add(Me.btnAddCustomer)
        Me.Panel3.Controls.Add(Me.chkStorageOnly)
        Me.Panel3.Controls.Add(Me.cmbDocType)
        Me.Panel3.Controls.Add(Me.btnSetExport_PriceList)
        Me.Panel3.Controls.Add(Me.ILabel2)
        Me.Panel3.Controls.Add(Me.ILabel9)
        Me.Panel3.Controls.Add(Me.cmbCustomer)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(756, 267)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel3, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel3.TabIndex = 461
        '
        'chkEANOnly
        '
        Me.chkEANOnly.AutoTranslate = True
        Me.chkEANOnly.Checked = True
        Me.chkEANOnly.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEANOnly.Location = New System.Drawing.Point(133, 167)
        Me.chkEANOnly.Name = "chkEANOnly"
        Me.chkEANOnly.Size = New System.Drawing.Size(373, 20)
        Me.chkEANOnly.TabIndex = 494
        Me.chkEANOnly.Text = "Exportovat pouze položky s vyplněným EAN kódem"
        '
        'txtLink
        '
        Me.txtLink.Location = New System.Drawing.Point(133, 223)
        Me.txtLink.Name = "txtLink"
        Me.txtLink.ReadOnly = True
        Me.txtLink.Size = New System.Drawing.Size(607, 20)
        Me.InboxControlStyler1.SetStyleSettings(Me.txtLink, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.txtLink.TabIndex = 493
        '
        'ILabel4
        '
        Me.ILabel4.AutoSize = True
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Location = New System.Drawing.Point(7, 226)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(101, 14)
        Me.ILabel4.TabIndex = 492
        Me.ILabel4.Tag = "<LS:8#>"
        Me.ILabel4.Text = "Odkaz pro stažení :"
        '
        'chkArchive
        '
        Me.chkArchive.AutoTranslate = True
        Me.chkArchive.Checked = True
        Me.chkArchive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkArchive.Location = New System.Drawing.Point(133, 115)
        Me.chkArchive.Name = "chkArchive"
        Me.chkArchive.Size = New System.Drawing.Size(281, 20)
        Me.chkArchive.TabIndex = 491
        Me.chkArchive.Text = "Exportovat i archivované položky"
        '
        'chkEshopOnly
        '
        Me.chkEshopOnly.AutoTranslate = True
        Me.chkEshopOnly.Checked = True
        Me.chkEshopOnly.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEshopOnly.Location = New System.Drawing.Point(133, 141)
        Me.chkEshopOnly.Name = "chkEshopOnly"
        Me.chkEshopOnly.Size = New System.Drawing.Size(373, 20)
        Me.chkEshopOnly.TabIndex = 490
        Me.chkEshopOnly.Text = "Exportovat pouze položky viditelné na E-Shopu"
        '
        'btnDeleteCustomer
        '
        Me.btnDeleteCustomer.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borland
        Me.btnDeleteCustomer.Location = New System.Drawing.Point(559, 18)
        Me.btnDeleteCustomer.Name = "btnDeleteCustomer"
        Me.btnDeleteCustomer.Size = New System.Drawing.Size(21, 19)
        Me.btnDeleteCustomer.TabIndex = 489
        Me.btnDeleteCustomer.Text = "-"
        '
        'btnAddCustomer
        '
        Me.btnAddCustomer.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borland
        Me.btnAddCustomer.Location = New System.Drawing.Point(536, 18)
        Me.btnAddCustomer.Name = "btnAddCustomer"
        Me.btnAddCustomer.Size = New System.Drawing.Size(21, 19)
        Me.btnAddCustomer.TabIndex = 488
        Me.btnAddCustomer.Text = "+"
        '
        'chkStorageOnly
        '
        Me.chkStorageOnly.AutoTranslate = True
        Me.chkStorageOnly.Checked = True
        Me.chkStorageOnly.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStorageOnly.Location = New System.Drawing.Point(133, 89)
        Me.chkStorageOnly.Name = "chkStorageOnly"
        Me.chkStorageOnly.Size = New System.Drawing.Size(337, 20)
        Me.chkStorageOnly.TabIndex = 487
        Me.chkStorageOnly.Text = "Exportovat pouze položky, které jsou skladem"
        '
        'cmbDocType
        '
        Me.cmbDocType.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbDocType.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmbDocType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbDocType.Location = New System.Drawing.Point(133, 43)
        Me.cmbDocType.Name = "cmbDocType"
        Me.cmbDocType.Size = New System.Drawing.Size(397, 19)
        Me.cmbDocType.TabIndex = 473
        '
        'btnSetExport_PriceList
        '
        Me.btnSetExport_PriceList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSetExport_PriceList.AutoTranslate = True
        Me.btnSetExport_PriceList.BackColor = System.Drawing.Color.Transparent
        Me.btnSetExport_PriceList.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Silver
        Me.btnSetExport_PriceList.Image = Nothing
        Me.btnSetExport_PriceList.Location = New System.Drawing.Point(595, 18)
        Me.btnSetExport_PriceList.Name = "btnSetExport_PriceList"
        Me.btnSetExport_PriceList.Size = New System.Drawing.Size(145, 28)
        Me.InboxControlStyler1.SetStyleSettings(Me.btnSetExport_PriceList, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.btnSetExport_PriceList.TabIndex = 472
        Me.btnSetExport_PriceList.Text = "Nastavení exportu"
        '
        'ILabel2
        '
        Me.ILabel2.AutoSize = True
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(24, 46)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(88, 14)
        Me.ILabel2.TabIndex = 467
        Me.ILabel2.Tag = "<LS:8#>"
        Me.ILabel2.Text = "Typ dokumentu :"
        '
        'ILabel9
        '
        Me.ILabel9.AutoSize = True
        Me.ILabel9.AutoTranslate = True
        Me.ILabel9.Location = New System.Drawing.Point(52, 21)
        Me.ILabel9.Name = "ILabel9"
        Me.ILabel9.Size = New System.Drawing.Size(56, 14)
        Me.ILabel9.TabIndex = 456
        Me.ILabel9.Tag = "<LS:7#>"
        Me.ILabel9.Text = "Zákazník :"
        '
        'cmbCustomer
        '
        Me.cmbCustomer.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbCustomer.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmbCustomer.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbCustomer.Location = New System.Drawing.Point(133, 18)
        Me.cmbCustomer.Name = "cmbCustomer"
        Me.cmbCustomer.Size = New System.Drawing.Size(397, 19)
        Me.cmbCustomer.TabIndex = 455
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.btnStop)
        Me.Panel6.Controls.Add(Me.btnStart)
        Me.Panel6.Controls.Add(Me.btnNahled)
        Me.Panel6.Controls.Add(Me.chkZamknoutDoklady)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 465)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(760, 56)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel6, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel6.TabIndex = 429
        '
        'btnStop
        '
        Me.btnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStop.AutoTranslate = True
        Me.btnStop.BackColor = System.Drawing.Color.Transparent
        Me.btnStop.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Silver
        Me.btnStop.Image = Global.IxleZa.EDI.My.Resources.Resources.Stop_32
        Me.btnStop.Location = New System.Drawing.Point(652, 16)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(92, 28)
        Me.InboxControlStyler1.SetStyleSettings(Me.btnStop, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.btnStop.TabIndex = 472
        Me.btnStop.Text = "Stop"
        '
        'btnStart
        '
        Me.btnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStart.AutoTranslate = True
        Me.btnStart.BackColor = System.Drawing.Color.Transparent
        Me.btnStart.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Silver
        Me.btnStart.Image = Global.IxleZa.EDI.My.Resources.Resources.play_24
        Me.btnStart.Location = New System.Drawing.Point(554, 16)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(92, 28)
        Me.InboxControlStyler1.SetStyleSettings(Me.btnStart, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.btnStart.TabIndex = 471
        Me.btnStart.Text = "Start"
        '
        'btnNahled
        '
        Me.btnNahled.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNahled.AutoTranslate = True
        Me.btnNahled.BackColor = System.Drawing.Color.Transparent
        Me.btnNahled.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Silver
        Me.btnNahled.Image = Global.IxleZa.EDI.My.Resources.Resources.Info_32
        Me.btnNahled.Location = New System.Drawing.Point(456, 16)
        Me.btnNahled.Name = "btnNahled"
        Me.btnNahled.Size = New System.Drawing.Size(92, 28)
        Me.InboxControlStyler1.SetStyleSettings(Me.btnNahled, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.btnNahled.TabIndex = 470
        Me.btnNahled.Text = "Náhled"
        '
        'chkZamknoutDoklady
        '
        Me.chkZamknoutDoklady.Location = New System.Drawing.Point(21, 18)
        Me.chkZamknoutDoklady.Name = "chkZamknoutDoklady"
        Me.chkZamknoutDoklady.Size = New System.Drawing.Size(242, 20)
        Me.chkZamknoutDoklady.TabIndex = 447
        Me.chkZamknoutDoklady.Text = "Zamknout exportované doklady"
        '
        'UltraLabel7
        '
        Appearance11.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance11.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance11
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(760, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblCurrentStepText
        '
        Me.lblCurrentStepText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblCurrentStepText.Appearance = Appearance2
        Me.lblCurrentStepText.AutoTranslate = True
        Me.lblCurrentStepText.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCurrentStepText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCurrentStepText.ForeColor = System.Drawing.Color.Gray
        Me.lblCurrentStepText.Location = New System.Drawing.Point(21, 64)
        Me.lblCurrentStepText.Name = "lblCurrentStepText"
        Me.lblCurrentStepText.Size = New System.Drawing.Size(716, 23)
        Me.lblCurrentStepText.TabIndex = 344
        Me.lblCurrentStepText.Tag = ""
        Me.lblCurrentStepText.Text = "Průběh..."
        '
        'UPGCurrent
        '
        Me.UPGCurrent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.UPGCurrent.Appearance = Appearance3
        Me.UPGCurrent.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.Color.Gold
        Appearance4.BackColor2 = System.Drawing.Color.Orange
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UPGCurrent.FillAppearance = Appearance4
        Me.UPGCurrent.Location = New System.Drawing.Point(21, 93)
        Me.UPGCurrent.Name = "UPGCurrent"
        Me.UPGCurrent.Size = New System.Drawing.Size(716, 21)
        Me.UPGCurrent.TabIndex = 337
        Me.UPGCurrent.Text = "[Formatted]"
        Me.UPGCurrent.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UPGCurrent.Value = 70
        '
        'lblTotatlStepsText
        '
        Me.lblTotatlStepsText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblTotatlStepsText.Appearance = Appearance5
        Me.lblTotatlStepsText.AutoTranslate = True
        Me.lblTotatlStepsText.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTotatlStepsText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTotatlStepsText.ForeColor = System.Drawing.Color.Gray
        Me.lblTotatlStepsText.Location = New System.Drawing.Point(19, 8)
        Me.lblTotatlStepsText.Name = "lblTotatlStepsText"
        Me.lblTotatlStepsText.Size = New System.Drawing.Size(716, 23)
        Me.lblTotatlStepsText.TabIndex = 348
        Me.lblTotatlStepsText.Tag = ""
        Me.lblTotatlStepsText.Text = "Průběh..."
        '
        'UPGTotal
        '
        Me.UPGTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.UPGTotal.Appearance = Appearance6
        Me.UPGTotal.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance1.BackColor = System.Drawing.Color.Gold
        Appearance1.BackColor2 = System.Drawing.Color.Orange
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UPGTotal.FillAppearance = Appearance1
        Me.UPGTotal.Location = New System.Drawing.Point(21, 37)
        Me.UPGTotal.Name = "UPGTotal"
        Me.UPGTotal.Size = New System.Drawing.Size(716, 21)
        Me.UPGTotal.TabIndex = 347
        Me.UPGTotal.Text = "[Formatted]"
        Me.UPGTotal.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UPGTotal.Value = 70
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.UPGTotal)
        Me.Panel2.Controls.Add(Me.lblTotatlStepsText)
        Me.Panel2.Controls.Add(Me.UPGCurrent)
        Me.Panel2.Controls.Add(Me.lblCurrentStepText)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 328)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(760, 137)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel2.TabIndex = 455
        Me.Panel2.Visible = False
        '
        'UltraPanel1
        '
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbcExportType)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 35)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(760, 293)
        Me.UltraPanel1.TabIndex = 456
        '
        'tbcExportType
        '
        Me.tbcExportType.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbcExportType.Controls.Add(Me.UltraTabPageControl1)
        Me.tbcExportType.Controls.Add(Me.UltraTabPageControl2)
        Me.tbcExportType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcExportType.Location = New System.Drawing.Point(0, 0)
        Me.tbcExportType.Name = "tbcExportType"
        Me.tbcExportType.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbcExportType.Size = New System.Drawing.Size(760, 293)
        Me.tbcExportType.TabIndex = 459
        UltraTab1.Key = "AccTab"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Doklady a kontakty"
        UltraTab2.Key = "PriceTab"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Ceníky a stavy zásob"
        Me.tbcExportType.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(756, 267)
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 4, 19, 16, 52, 14, 351)
        Me.IFormMainBar1.DateTo = New Date(2016, 4, 19, 16, 52, 14, 351)
        Me.IFormMainBar1.DefaultSearchOptions = CType(0, Ixleza.Controls.SearchOptions)
        Me.IFormMainBar1.Description = ""
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = Global.IxleZa.EDI.My.Resources.Resources.Options_32
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(24, 24)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(760, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Monthly
        Me.InboxControlStyler1.SetStyleSettings(Me.IFormMainBar1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.IFormMainBar1.TabIndex = 457
        Me.IFormMainBar1.Text = "Export dat"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(760, 30)
        Me.IxlezaInfoPanel1.TabIndex = 473
        Me.IxlezaInfoPanel1.Visible = False
        '
        'FrmExport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(760, 521)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.Controls.Add(Me.UltraPanel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmExport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.gbPodleData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPodleData.ResumeLayout(False)
        Me.gbPodleData.PerformLayout()
        CType(Me.dtmDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtmOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStrediska, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboExportType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpTypDoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpTypDoc.ResumeLayout(False)
        Me.gpTypDoc.PerformLayout()
        CType(Me.cmbZahranicni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTypDoc1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbTypDokumentu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTypDokumentu.ResumeLayout(False)
        CType(Me.optTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.chkEANOnly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkArchive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEshopOnly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkStorageOnly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDocType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.chkZamknoutDoklady, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.tbcExportType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcExportType.ResumeLayout(False)
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
