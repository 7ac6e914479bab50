Partial Class Tisk_FakturaZalohova
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents chkSendByEmail As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents gbSendEmail As Ixleza.Controls.IGroupBox
    Friend WithEvents txtEmailAdress As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents PrintEmailAttachment1 As Core.PrintEmailAttachment

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents CboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDokument As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboKvalita As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboZdrojPapiru As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nm_Kopie As Ixleza.Controls.INumericEditor
    Friend WithEvents BtnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnNahled As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents BtnSeting As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Tisk_Dobropis_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Tisk_Dobropis_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Tisk_Dobropis_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Tisk_Dobropis_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Tisk_Dobropis_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraGroupBox2 As Ixleza.Controls.IGroupBox
    Friend WithEvents cboDokumentProUcetnictvi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkNetisDokladProUcetnictvi As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboTiskarnaProUcetnictvi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnSettingProUcetnictvi As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_KopieProUcetnictvi As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents BtnNahledProUcetnictvi As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraGroupBox3 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraComboEditor1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraCheckEditor1 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraComboEditor2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraButton2 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraCurrencyEditor1 As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraGroupBox4 As Ixleza.Controls.IGroupBox
    Friend WithEvents cboKvalitaProUcetnictvi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents CboZdrojPapiruProUcetnictvi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents ChkNetiskDoklad As Ixleza.Controls.IStandardCheckBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tisk_FakturaZalohova))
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
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.PrintEmailAttachment1 = New Core.PrintEmailAttachment()
        Me.chkSendByEmail = New Ixleza.Controls.IStandardCheckBox()
        Me.gbSendEmail = New Ixleza.Controls.IGroupBox()
        Me.txtEmailAdress = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.UltraGroupBox2 = New Ixleza.Controls.IGroupBox()
        Me.BtnNahledProUcetnictvi = New Ixleza.Controls.IStandardButton()
        Me.cboDokumentProUcetnictvi = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkNetisDokladProUcetnictvi = New Ixleza.Controls.IStandardCheckBox()
        Me.cboTiskarnaProUcetnictvi = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnSettingProUcetnictvi = New Ixleza.Controls.IStandardButton()
        Me.nm_KopieProUcetnictvi = New Ixleza.Controls.INumericEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox()
        Me.CboDokument = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ChkNetiskDoklad = New Ixleza.Controls.IStandardCheckBox()
        Me.CboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnSeting = New Ixleza.Controls.IStandardButton()
        Me.BtnNahled = New Ixleza.Controls.IStandardButton()
        Me.nm_Kopie = New Ixleza.Controls.INumericEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox4 = New Ixleza.Controls.IGroupBox()
        Me.cboKvalitaProUcetnictvi = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.CboZdrojPapiruProUcetnictvi = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.UltraGroupBox3 = New Ixleza.Controls.IGroupBox()
        Me.CboKvalita = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.CboZdrojPapiru = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnTisk = New Ixleza.Controls.IStandardButton()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Tisk_Dobropis_Fill_Panel = New System.Windows.Forms.Panel()
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraCheckEditor1 = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraComboEditor2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraButton1 = New Ixleza.Controls.IStandardButton()
        Me.UltraButton2 = New Ixleza.Controls.IStandardButton()
        Me.UltraCurrencyEditor1 = New Ixleza.Controls.INumericEditor()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.chkSendByEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbSendEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSendEmail.SuspendLayout()
        CType(Me.txtEmailAdress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.cboDokumentProUcetnictvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNetisDokladProUcetnictvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTiskarnaProUcetnictvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_KopieProUcetnictvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkNetiskDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.cboKvalitaProUcetnictvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboZdrojPapiruProUcetnictvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.CboKvalita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboZdrojPapiru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.Tisk_Dobropis_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCurrencyEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.PrintEmailAttachment1)
        Me.UltraTabPageControl1.Controls.Add(Me.chkSendByEmail)
        Me.UltraTabPageControl1.Controls.Add(Me.gbSendEmail)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(2, 24)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(507, 387)
        '
        'PrintEmailAttachment1
        '
        Me.PrintEmailAttachment1.Location = New System.Drawing.Point(1, 263)
        Me.PrintEmailAttachment1.Name = "PrintEmailAttachment1"
        Me.PrintEmailAttachment1.SendApsi = False
        Me.PrintEmailAttachment1.SendEDI = False
        Me.PrintEmailAttachment1.SendItems = False
        Me.PrintEmailAttachment1.SendItemsFormat = Core.NETCore.Exporting.DataExporter.ExportType.PriceListXLS
        Me.PrintEmailAttachment1.SendPDF = False
        Me.PrintEmailAttachment1.Size = New System.Drawing.Size(499, 122)
        Me.PrintEmailAttachment1.TabIndex = 340
        '
        'chkSendByEmail
        '
        Me.chkSendByEmail.AutoTranslate = True
        Me.chkSendByEmail.Location = New System.Drawing.Point(1, 187)
        Me.chkSendByEmail.Name = "chkSendByEmail"
        Me.chkSendByEmail.Size = New System.Drawing.Size(503, 20)
        Me.chkSendByEmail.TabIndex = 338
        Me.chkSendByEmail.Tag = ""
        Me.chkSendByEmail.Text = "Odeslat tento dokument emailem "
        '
        'gbSendEmail
        '
        Me.gbSendEmail.AutoTranslate = True
        Me.gbSendEmail.Controls.Add(Me.txtEmailAdress)
        Me.gbSendEmail.Controls.Add(Me.UltraLabel9)
        Me.gbSendEmail.Location = New System.Drawing.Point(0, 213)
        Me.gbSendEmail.Name = "gbSendEmail"
        Me.gbSendEmail.Size = New System.Drawing.Size(507, 43)
        Me.gbSendEmail.TabIndex = 339
        Me.gbSendEmail.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'txtEmailAdress
        '
        Me.txtEmailAdress.AutoTranslate = True
        Me.txtEmailAdress.Location = New System.Drawing.Point(104, 12)
        Me.txtEmailAdress.Name = "txtEmailAdress"
        Me.txtEmailAdress.Size = New System.Drawing.Size(397, 21)
        Me.txtEmailAdress.TabIndex = 1
        '
        'UltraLabel9
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance1
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Location = New System.Drawing.Point(6, 12)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(96, 21)
        Me.UltraLabel9.TabIndex = 4
        Me.UltraLabel9.Tag = ""
        Me.UltraLabel9.Text = "Emailová adresa :"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.AutoTranslate = True
        Me.UltraGroupBox2.Controls.Add(Me.BtnNahledProUcetnictvi)
        Me.UltraGroupBox2.Controls.Add(Me.cboDokumentProUcetnictvi)
        Me.UltraGroupBox2.Controls.Add(Me.chkNetisDokladProUcetnictvi)
        Me.UltraGroupBox2.Controls.Add(Me.cboTiskarnaProUcetnictvi)
        Me.UltraGroupBox2.Controls.Add(Me.BtnSettingProUcetnictvi)
        Me.UltraGroupBox2.Controls.Add(Me.nm_KopieProUcetnictvi)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 95)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(504, 86)
        Me.UltraGroupBox2.TabIndex = 338
        Me.UltraGroupBox2.Tag = "<LS:95#>"
        Me.UltraGroupBox2.Text = "Tiskopis pro účetnictví"
        Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'BtnNahledProUcetnictvi
        '
        Me.BtnNahledProUcetnictvi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.BtnNahledProUcetnictvi.Appearance = Appearance2
        Me.BtnNahledProUcetnictvi.AutoTranslate = True
        Me.BtnNahledProUcetnictvi.Location = New System.Drawing.Point(412, 19)
        Me.BtnNahledProUcetnictvi.Name = "BtnNahledProUcetnictvi"
        Me.BtnNahledProUcetnictvi.ShowOutline = False
        Me.BtnNahledProUcetnictvi.Size = New System.Drawing.Size(88, 41)
        Me.BtnNahledProUcetnictvi.TabIndex = 336
        Me.BtnNahledProUcetnictvi.Tag = "<LS:101#>"
        Me.BtnNahledProUcetnictvi.Text = "Náhled"
        '
        'cboDokumentProUcetnictvi
        '
        Me.cboDokumentProUcetnictvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.cboDokumentProUcetnictvi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ButtonFillWhite
        Me.cboDokumentProUcetnictvi.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDokumentProUcetnictvi.Location = New System.Drawing.Point(85, 19)
        Me.cboDokumentProUcetnictvi.Name = "cboDokumentProUcetnictvi"
        Me.cboDokumentProUcetnictvi.Size = New System.Drawing.Size(258, 19)
        Me.cboDokumentProUcetnictvi.TabIndex = 251
        Me.cboDokumentProUcetnictvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkNetisDokladProUcetnictvi
        '
        Me.chkNetisDokladProUcetnictvi.AutoTranslate = True
        Me.chkNetisDokladProUcetnictvi.BackColor = System.Drawing.Color.Transparent
        Me.chkNetisDokladProUcetnictvi.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkNetisDokladProUcetnictvi.Location = New System.Drawing.Point(85, 65)
        Me.chkNetisDokladProUcetnictvi.Name = "chkNetisDokladProUcetnictvi"
        Me.chkNetisDokladProUcetnictvi.Size = New System.Drawing.Size(324, 16)
        Me.chkNetisDokladProUcetnictvi.TabIndex = 336
        Me.chkNetisDokladProUcetnictvi.Tag = "<LS:98#>"
        Me.chkNetisDokladProUcetnictvi.Text = "Netisknout doklad"
        '
        'cboTiskarnaProUcetnictvi
        '
        Me.cboTiskarnaProUcetnictvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.cboTiskarnaProUcetnictvi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ButtonFillWhite
        Me.cboTiskarnaProUcetnictvi.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTiskarnaProUcetnictvi.Location = New System.Drawing.Point(85, 41)
        Me.cboTiskarnaProUcetnictvi.Name = "cboTiskarnaProUcetnictvi"
        Me.cboTiskarnaProUcetnictvi.Size = New System.Drawing.Size(210, 19)
        Me.cboTiskarnaProUcetnictvi.TabIndex = 250
        Me.cboTiskarnaProUcetnictvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnSettingProUcetnictvi
        '
        Me.BtnSettingProUcetnictvi.AutoTranslate = True
        Me.BtnSettingProUcetnictvi.Location = New System.Drawing.Point(345, 19)
        Me.BtnSettingProUcetnictvi.Name = "BtnSettingProUcetnictvi"
        Me.BtnSettingProUcetnictvi.ShowOutline = False
        Me.BtnSettingProUcetnictvi.Size = New System.Drawing.Size(64, 20)
        Me.BtnSettingProUcetnictvi.TabIndex = 334
        Me.BtnSettingProUcetnictvi.Tag = "<LS:100#>"
        Me.BtnSettingProUcetnictvi.Text = "Nastavení"
        '
        'nm_KopieProUcetnictvi
        '
        Me.nm_KopieProUcetnictvi.AutoSize = False
        Me.nm_KopieProUcetnictvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.nm_KopieProUcetnictvi.FormatString = "#0"
        Me.nm_KopieProUcetnictvi.Location = New System.Drawing.Point(345, 41)
        Me.nm_KopieProUcetnictvi.MaskInput = "nnnn"
        Me.nm_KopieProUcetnictvi.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_KopieProUcetnictvi.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_KopieProUcetnictvi.Name = "nm_KopieProUcetnictvi"
        Me.nm_KopieProUcetnictvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_KopieProUcetnictvi.Size = New System.Drawing.Size(64, 20)
        Me.nm_KopieProUcetnictvi.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnRight
        Me.nm_KopieProUcetnictvi.TabIndex = 333
        Me.nm_KopieProUcetnictvi.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'UltraLabel1
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance3
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(5, 43)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(78, 18)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Tag = "<LS:97#>"
        Me.UltraLabel1.Text = "Tiskárna :"
        '
        'UltraLabel2
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance4
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(5, 21)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(78, 18)
        Me.UltraLabel2.TabIndex = 1
        Me.UltraLabel2.Tag = "<LS:96#>"
        Me.UltraLabel2.Text = "Tiskopis :"
        '
        'UltraLabel3
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance5
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(299, 41)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(44, 20)
        Me.UltraLabel3.TabIndex = 2
        Me.UltraLabel3.Tag = "<LS:99#>"
        Me.UltraLabel3.Text = "Kopie :"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.AutoTranslate = True
        Me.UltraGroupBox1.Controls.Add(Me.CboDokument)
        Me.UltraGroupBox1.Controls.Add(Me.ChkNetiskDoklad)
        Me.UltraGroupBox1.Controls.Add(Me.CboTiskarna)
        Me.UltraGroupBox1.Controls.Add(Me.BtnSeting)
        Me.UltraGroupBox1.Controls.Add(Me.BtnNahled)
        Me.UltraGroupBox1.Controls.Add(Me.nm_Kopie)
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(1, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(504, 86)
        Me.UltraGroupBox1.TabIndex = 337
        Me.UltraGroupBox1.Tag = "<LS:88#>"
        Me.UltraGroupBox1.Text = "Tiskopis pro zákazníka"
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'CboDokument
        '
        Me.CboDokument.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.CboDokument.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ButtonFillWhite
        Me.CboDokument.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDokument.Location = New System.Drawing.Point(85, 19)
        Me.CboDokument.Name = "CboDokument"
        Me.CboDokument.Size = New System.Drawing.Size(258, 19)
        Me.CboDokument.TabIndex = 251
        Me.CboDokument.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkNetiskDoklad
        '
        Me.ChkNetiskDoklad.AutoTranslate = True
        Me.ChkNetiskDoklad.BackColor = System.Drawing.Color.Transparent
        Me.ChkNetiskDoklad.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkNetiskDoklad.Location = New System.Drawing.Point(85, 65)
        Me.ChkNetiskDoklad.Name = "ChkNetiskDoklad"
        Me.ChkNetiskDoklad.Size = New System.Drawing.Size(324, 16)
        Me.ChkNetiskDoklad.TabIndex = 336
        Me.ChkNetiskDoklad.Tag = "<LS:91#>"
        Me.ChkNetiskDoklad.Text = "Netisknout doklad"
        '
        'CboTiskarna
        '
        Me.CboTiskarna.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.CboTiskarna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ButtonFillWhite
        Me.CboTiskarna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTiskarna.Location = New System.Drawing.Point(85, 41)
        Me.CboTiskarna.Name = "CboTiskarna"
        Me.CboTiskarna.Size = New System.Drawing.Size(210, 19)
        Me.CboTiskarna.TabIndex = 250
        Me.CboTiskarna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnSeting
        '
        Me.BtnSeting.AutoTranslate = True
        Me.BtnSeting.Location = New System.Drawing.Point(345, 19)
        Me.BtnSeting.Name = "BtnSeting"
        Me.BtnSeting.ShowOutline = False
        Me.BtnSeting.Size = New System.Drawing.Size(64, 20)
        Me.BtnSeting.TabIndex = 334
        Me.BtnSeting.Tag = "<LS:93#>"
        Me.BtnSeting.Text = "Nastavení"
        '
        'BtnNahled
        '
        Me.BtnNahled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.BtnNahled.Appearance = Appearance6
        Me.BtnNahled.AutoTranslate = True
        Me.BtnNahled.Location = New System.Drawing.Point(412, 21)
        Me.BtnNahled.Name = "BtnNahled"
        Me.BtnNahled.ShowOutline = False
        Me.BtnNahled.Size = New System.Drawing.Size(88, 40)
        Me.BtnNahled.TabIndex = 279
        Me.BtnNahled.Tag = "<LS:94#>"
        Me.BtnNahled.Text = "Náhled"
        '
        'nm_Kopie
        '
        Me.nm_Kopie.AutoSize = False
        Me.nm_Kopie.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.nm_Kopie.FormatString = "#0"
        Me.nm_Kopie.Location = New System.Drawing.Point(345, 41)
        Me.nm_Kopie.MaskInput = "nnnn"
        Me.nm_Kopie.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_Kopie.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Kopie.Name = "nm_Kopie"
        Me.nm_Kopie.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kopie.Size = New System.Drawing.Size(64, 20)
        Me.nm_Kopie.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnRight
        Me.nm_Kopie.TabIndex = 333
        Me.nm_Kopie.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance7
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(5, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:90#>"
        Me.Label1.Text = "Tiskárna :"
        '
        'Label2
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance8
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(5, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:89#>"
        Me.Label2.Text = "Tiskopis :"
        '
        'Label3
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance9
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(299, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:92#>"
        Me.Label3.Text = "Kopie :"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox4)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(507, 387)
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.AutoTranslate = True
        Me.UltraGroupBox4.Controls.Add(Me.cboKvalitaProUcetnictvi)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox4.Controls.Add(Me.CboZdrojPapiruProUcetnictvi)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(1, 95)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(504, 86)
        Me.UltraGroupBox4.TabIndex = 339
        Me.UltraGroupBox4.Tag = "<LS:107#>"
        Me.UltraGroupBox4.Text = "Tiskopis pro účetnictví"
        '
        'cboKvalitaProUcetnictvi
        '
        Me.cboKvalitaProUcetnictvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.cboKvalitaProUcetnictvi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ButtonFillWhite
        Me.cboKvalitaProUcetnictvi.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboKvalitaProUcetnictvi.Location = New System.Drawing.Point(144, 19)
        Me.cboKvalitaProUcetnictvi.Name = "cboKvalitaProUcetnictvi"
        Me.cboKvalitaProUcetnictvi.Size = New System.Drawing.Size(278, 19)
        Me.cboKvalitaProUcetnictvi.TabIndex = 252
        Me.cboKvalitaProUcetnictvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel7
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.TextHAlignAsString = "Right"
        Me.UltraLabel7.Appearance = Appearance10
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.Location = New System.Drawing.Point(10, 43)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(132, 18)
        Me.UltraLabel7.TabIndex = 4
        Me.UltraLabel7.Tag = "<LS:109#>"
        Me.UltraLabel7.Text = "Zdroj papíru :"
        '
        'CboZdrojPapiruProUcetnictvi
        '
        Me.CboZdrojPapiruProUcetnictvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.CboZdrojPapiruProUcetnictvi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ButtonFillWhite
        Me.CboZdrojPapiruProUcetnictvi.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboZdrojPapiruProUcetnictvi.Location = New System.Drawing.Point(144, 41)
        Me.CboZdrojPapiruProUcetnictvi.Name = "CboZdrojPapiruProUcetnictvi"
        Me.CboZdrojPapiruProUcetnictvi.Size = New System.Drawing.Size(278, 19)
        Me.CboZdrojPapiruProUcetnictvi.TabIndex = 253
        Me.CboZdrojPapiruProUcetnictvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel8
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.TextHAlignAsString = "Right"
        Me.UltraLabel8.Appearance = Appearance11
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.Location = New System.Drawing.Point(10, 21)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(132, 18)
        Me.UltraLabel8.TabIndex = 3
        Me.UltraLabel8.Tag = "<LS:108#>"
        Me.UltraLabel8.Text = "Kvalita :"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.AutoTranslate = True
        Me.UltraGroupBox3.Controls.Add(Me.CboKvalita)
        Me.UltraGroupBox3.Controls.Add(Me.Label5)
        Me.UltraGroupBox3.Controls.Add(Me.CboZdrojPapiru)
        Me.UltraGroupBox3.Controls.Add(Me.Label4)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(1, 3)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(504, 86)
        Me.UltraGroupBox3.TabIndex = 338
        Me.UltraGroupBox3.Tag = "<LS:104#>"
        Me.UltraGroupBox3.Text = "Tiskopis pro zákazníka"
        '
        'CboKvalita
        '
        Me.CboKvalita.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.CboKvalita.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ButtonFillWhite
        Me.CboKvalita.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboKvalita.Location = New System.Drawing.Point(144, 19)
        Me.CboKvalita.Name = "CboKvalita"
        Me.CboKvalita.Size = New System.Drawing.Size(278, 19)
        Me.CboKvalita.TabIndex = 252
        Me.CboKvalita.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label5
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance12
        Me.Label5.AutoTranslate = True
        Me.Label5.Location = New System.Drawing.Point(10, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(132, 18)
        Me.Label5.TabIndex = 4
        Me.Label5.Tag = "<LS:106#>"
        Me.Label5.Text = "Zdroj papíru :"
        '
        'CboZdrojPapiru
        '
        Me.CboZdrojPapiru.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.CboZdrojPapiru.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ButtonFillWhite
        Me.CboZdrojPapiru.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboZdrojPapiru.Location = New System.Drawing.Point(144, 41)
        Me.CboZdrojPapiru.Name = "CboZdrojPapiru"
        Me.CboZdrojPapiru.Size = New System.Drawing.Size(278, 19)
        Me.CboZdrojPapiru.TabIndex = 253
        Me.CboZdrojPapiru.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label4
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance13
        Me.Label4.AutoTranslate = True
        Me.Label4.Location = New System.Drawing.Point(10, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Tag = "<LS:105#>"
        Me.Label4.Text = "Kvalita :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(433, 448)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 280
        Me.BtnStorno.Tag = "<LS:103#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnTisk
        '
        Me.BtnTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.BtnTisk.Appearance = Appearance14
        Me.BtnTisk.AutoTranslate = True
        Me.BtnTisk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnTisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnTisk.Location = New System.Drawing.Point(339, 448)
        Me.BtnTisk.Name = "BtnTisk"
        Me.BtnTisk.ShowOutline = False
        Me.BtnTisk.Size = New System.Drawing.Size(88, 28)
        Me.BtnTisk.TabIndex = 281
        Me.BtnTisk.Tag = "<LS:102#>"
        Me.BtnTisk.Text = "Tisk"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.AutoTranslate = True
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Location = New System.Drawing.Point(10, 8)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(511, 413)
        Me.UltraTabControl1.TabIndex = 334
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Tag = "<LS:986#>"
        UltraTab1.Text = "Možnosti"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Tag = "<LS:987#>"
        UltraTab2.Text = "Nastavení"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(507, 387)
        '
        'Tisk_Dobropis_Fill_Panel
        '
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.BtnTisk)
        Me.Tisk_Dobropis_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tisk_Dobropis_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tisk_Dobropis_Fill_Panel.Location = New System.Drawing.Point(4, 27)
        Me.Tisk_Dobropis_Fill_Panel.Name = "Tisk_Dobropis_Fill_Panel"
        Me.Tisk_Dobropis_Fill_Panel.Size = New System.Drawing.Size(536, 485)
        Me.Tisk_Dobropis_Fill_Panel.TabIndex = 0
        '
        '_Tisk_Dobropis_Toolbars_Dock_Area_Left
        '
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Left.Name = "_Tisk_Dobropis_Toolbars_Dock_Area_Left"
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 485)
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        '_Tisk_Dobropis_Toolbars_Dock_Area_Right
        '
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(540, 27)
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Right.Name = "_Tisk_Dobropis_Toolbars_Dock_Area_Right"
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 485)
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Tisk_Dobropis_Toolbars_Dock_Area_Top
        '
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Top.Name = "_Tisk_Dobropis_Toolbars_Dock_Area_Top"
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(544, 27)
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Tisk_Dobropis_Toolbars_Dock_Area_Bottom
        '
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 512)
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Bottom.Name = "_Tisk_Dobropis_Toolbars_Dock_Area_Bottom"
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(544, 4)
        Me._Tisk_Dobropis_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraComboEditor1
        '
        Me.UltraComboEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.UltraComboEditor1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ButtonFillWhite
        Me.UltraComboEditor1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.UltraComboEditor1.Location = New System.Drawing.Point(85, 19)
        Me.UltraComboEditor1.Name = "UltraComboEditor1"
        Me.UltraComboEditor1.Size = New System.Drawing.Size(258, 19)
        Me.UltraComboEditor1.TabIndex = 251
        Me.UltraComboEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraCheckEditor1
        '
        Me.UltraCheckEditor1.AutoTranslate = True
        Me.UltraCheckEditor1.Location = New System.Drawing.Point(85, 65)
        Me.UltraCheckEditor1.Name = "UltraCheckEditor1"
        Me.UltraCheckEditor1.Size = New System.Drawing.Size(324, 16)
        Me.UltraCheckEditor1.TabIndex = 336
        Me.UltraCheckEditor1.Text = "Netisknout doklad"
        '
        'UltraComboEditor2
        '
        Me.UltraComboEditor2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.UltraComboEditor2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ButtonFillWhite
        Me.UltraComboEditor2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.UltraComboEditor2.Location = New System.Drawing.Point(85, 41)
        Me.UltraComboEditor2.Name = "UltraComboEditor2"
        Me.UltraComboEditor2.Size = New System.Drawing.Size(210, 19)
        Me.UltraComboEditor2.TabIndex = 250
        Me.UltraComboEditor2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton1
        '
        Me.UltraButton1.AutoTranslate = True
        Me.UltraButton1.Location = New System.Drawing.Point(345, 19)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.ShowOutline = False
        Me.UltraButton1.Size = New System.Drawing.Size(64, 20)
        Me.UltraButton1.TabIndex = 334
        Me.UltraButton1.Text = "Nastavení"
        '
        'UltraButton2
        '
        Me.UltraButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.UltraButton2.Appearance = Appearance15
        Me.UltraButton2.AutoTranslate = True
        Me.UltraButton2.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.UltraButton2.Location = New System.Drawing.Point(412, 21)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.ShowOutline = False
        Me.UltraButton2.Size = New System.Drawing.Size(88, 40)
        Me.UltraButton2.TabIndex = 279
        Me.UltraButton2.Text = "Náhled"
        '
        'UltraCurrencyEditor1
        '
        Me.UltraCurrencyEditor1.AutoSize = False
        Me.UltraCurrencyEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.UltraCurrencyEditor1.FormatString = "#0"
        Me.UltraCurrencyEditor1.Location = New System.Drawing.Point(345, 41)
        Me.UltraCurrencyEditor1.MaskInput = "nnnn"
        Me.UltraCurrencyEditor1.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.UltraCurrencyEditor1.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UltraCurrencyEditor1.Name = "UltraCurrencyEditor1"
        Me.UltraCurrencyEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraCurrencyEditor1.Size = New System.Drawing.Size(64, 20)
        Me.UltraCurrencyEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnRight
        Me.UltraCurrencyEditor1.TabIndex = 333
        Me.UltraCurrencyEditor1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'UltraLabel4
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.UltraLabel4.Appearance = Appearance16
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(5, 43)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(78, 18)
        Me.UltraLabel4.TabIndex = 0
        Me.UltraLabel4.Text = "Tiskárna :"
        '
        'UltraLabel5
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.UltraLabel5.Appearance = Appearance17
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(5, 21)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(78, 18)
        Me.UltraLabel5.TabIndex = 1
        Me.UltraLabel5.Text = "Tiskopis :"
        '
        'UltraLabel6
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.UltraLabel6.Appearance = Appearance18
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(299, 41)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(44, 20)
        Me.UltraLabel6.TabIndex = 2
        Me.UltraLabel6.Text = "Kopie :"
        '
        'Tisk_FakturaZalohova
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(544, 516)
        Me.Controls.Add(Me.Tisk_Dobropis_Fill_Panel)
        Me.Controls.Add(Me._Tisk_Dobropis_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Tisk_Dobropis_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Tisk_Dobropis_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Tisk_Dobropis_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Tisk_FakturaZalohova"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tisk"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.chkSendByEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbSendEmail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSendEmail.ResumeLayout(False)
        Me.gbSendEmail.PerformLayout()
        CType(Me.txtEmailAdress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.cboDokumentProUcetnictvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNetisDokladProUcetnictvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTiskarnaProUcetnictvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_KopieProUcetnictvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkNetiskDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.cboKvalitaProUcetnictvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboZdrojPapiruProUcetnictvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.CboKvalita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboZdrojPapiru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.Tisk_Dobropis_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCurrencyEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
