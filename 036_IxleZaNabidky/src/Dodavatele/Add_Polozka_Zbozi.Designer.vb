Namespace Dodavatele
Partial Class Add_Polozka_Zbozi
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Polozka_Zbozi))
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.nm_Cena_MJ = New Ixleza.Controls.INumericEditor()
        Me.lblMena_Cizi2 = New Ixleza.Controls.ILabel()
        Me.lblMena_Cizi1 = New Ixleza.Controls.ILabel()
        Me.lblCenaCelkem = New Ixleza.Controls.ILabel()
        Me.lblCenaMJ = New Ixleza.Controls.ILabel()
        Me.nm_Cena_Celkem = New Ixleza.Controls.INumericEditor()
        Me.Polozka_Produkt1 = New Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt()
        Me.cboMJednotky = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.btnCiselnikMJ = New Ixleza.Controls.IStandardButton()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.nmeMnozstvi = New Ixleza.Controls.INumericEditor()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnRetry = New Ixleza.Controls.IStandardButton()
        Me.TbMain = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.InfoLabel1 = New Core.InfoLabel()
        Me.AX_ObchodniPripad1 = New Core.AX_ObchodniPripad()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Add_Polozka_Zbozi_Fill_Panel = New System.Windows.Forms.Panel()
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.nm_Cena_MJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_Celkem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbMain.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_Polozka_Zbozi_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.TxtPoznamka)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(576, 71)
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPoznamka.Location = New System.Drawing.Point(0, 0)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(576, 71)
        Me.TxtPoznamka.TabIndex = 0
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl1.Controls.Add(Me.nm_Cena_MJ)
        Me.UltraTabPageControl1.Controls.Add(Me.lblMena_Cizi2)
        Me.UltraTabPageControl1.Controls.Add(Me.lblMena_Cizi1)
        Me.UltraTabPageControl1.Controls.Add(Me.lblCenaCelkem)
        Me.UltraTabPageControl1.Controls.Add(Me.lblCenaMJ)
        Me.UltraTabPageControl1.Controls.Add(Me.nm_Cena_Celkem)
        Me.UltraTabPageControl1.Controls.Add(Me.Polozka_Produkt1)
        Me.UltraTabPageControl1.Controls.Add(Me.cboMJednotky)
        Me.UltraTabPageControl1.Controls.Add(Me.btnCiselnikMJ)
        Me.UltraTabPageControl1.Controls.Add(Me.Label6)
        Me.UltraTabPageControl1.Controls.Add(Me.nmeMnozstvi)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(576, 107)
        '
        'UltraLabel1
        '
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.UltraLabel1.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 52)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(532, 4)
        Me.UltraLabel1.TabIndex = 357
        '
        'nm_Cena_MJ
        '
        Me.nm_Cena_MJ.AutoSize = False
        Me.nm_Cena_MJ.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nm_Cena_MJ.FormatString = "## ### ##0.000"
        Me.nm_Cena_MJ.Location = New System.Drawing.Point(98, 58)
        Me.nm_Cena_MJ.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_MJ.Name = "nm_Cena_MJ"
        Me.nm_Cena_MJ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ.Size = New System.Drawing.Size(102, 20)
        Me.nm_Cena_MJ.TabIndex = 351
        '
        'lblMena_Cizi2
        '
        Appearance1.TextHAlignAsString = "Left"
        Me.lblMena_Cizi2.Appearance = Appearance1
        Me.lblMena_Cizi2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi2.Location = New System.Drawing.Point(204, 82)
        Me.lblMena_Cizi2.Name = "lblMena_Cizi2"
        Me.lblMena_Cizi2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi2.Size = New System.Drawing.Size(48, 18)
        Me.lblMena_Cizi2.TabIndex = 356
        Me.lblMena_Cizi2.Text = "---"
        '
        'lblMena_Cizi1
        '
        Appearance2.TextHAlignAsString = "Left"
        Me.lblMena_Cizi1.Appearance = Appearance2
        Me.lblMena_Cizi1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi1.Location = New System.Drawing.Point(204, 60)
        Me.lblMena_Cizi1.Name = "lblMena_Cizi1"
        Me.lblMena_Cizi1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi1.Size = New System.Drawing.Size(48, 18)
        Me.lblMena_Cizi1.TabIndex = 355
        Me.lblMena_Cizi1.Text = "---"
        '
        'lblCenaCelkem
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.lblCenaCelkem.Appearance = Appearance3
        Me.lblCenaCelkem.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaCelkem.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaCelkem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaCelkem.Location = New System.Drawing.Point(6, 80)
        Me.lblCenaCelkem.Name = "lblCenaCelkem"
        Me.lblCenaCelkem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaCelkem.Size = New System.Drawing.Size(90, 20)
        Me.lblCenaCelkem.TabIndex = 354
        Me.lblCenaCelkem.Tag = "<LS:31#>"
        Me.lblCenaCelkem.Text = "Cena celkem :"
        '
        'lblCenaMJ
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.lblCenaMJ.Appearance = Appearance4
        Me.lblCenaMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaMJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaMJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaMJ.Location = New System.Drawing.Point(6, 58)
        Me.lblCenaMJ.Name = "lblCenaMJ"
        Me.lblCenaMJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaMJ.Size = New System.Drawing.Size(90, 20)
        Me.lblCenaMJ.TabIndex = 353
        Me.lblCenaMJ.Tag = "<LS:30#>"
        Me.lblCenaMJ.Text = "Cena za MJ :"
        '
        'nm_Cena_Celkem
        '
        Me.nm_Cena_Celkem.AutoSize = False
        Me.nm_Cena_Celkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nm_Cena_Celkem.FormatString = "## ### ##0.000"
        Me.nm_Cena_Celkem.Location = New System.Drawing.Point(98, 80)
        Me.nm_Cena_Celkem.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_Celkem.Name = "nm_Cena_Celkem"
        Me.nm_Cena_Celkem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_Celkem.ReadOnly = True
        Me.nm_Cena_Celkem.Size = New System.Drawing.Size(102, 20)
        Me.nm_Cena_Celkem.TabIndex = 352
        '
        'Polozka_Produkt1
        '
        Me.Polozka_Produkt1.BackColor = System.Drawing.Color.Gainsboro
        Me.Polozka_Produkt1.GetPodprodukt = False
        Me.Polozka_Produkt1.HledatProdukty = False
        Me.Polozka_Produkt1.IDDodavatel = -1
        Me.Polozka_Produkt1.IDPodprodukt = -1
        Me.Polozka_Produkt1.IDSklad = -1
        Me.Polozka_Produkt1.IDSkupina = -1
        Me.Polozka_Produkt1.isReadOnly = False
        Me.Polozka_Produkt1.Location = New System.Drawing.Point(8, 6)
        Me.Polozka_Produkt1.Name = "Polozka_Produkt1"
        Me.Polozka_Produkt1.ProductLabel = "Skladové číslo :"
        Me.Polozka_Produkt1.Size = New System.Drawing.Size(562, 22)
        Me.Polozka_Produkt1.TabIndex = 105
        Me.Polozka_Produkt1.ViewAddButton = True
        Me.Polozka_Produkt1.ViewClearButton = True
        Me.Polozka_Produkt1.ViewEditButton = True
        Me.Polozka_Produkt1.ViewFindButton = True
        '
        'cboMJednotky
        '
        Me.cboMJednotky.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.cboMJednotky.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboMJednotky.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboMJednotky.Location = New System.Drawing.Point(200, 30)
        Me.cboMJednotky.Name = "cboMJednotky"
        Me.cboMJednotky.Size = New System.Drawing.Size(344, 19)
        Me.cboMJednotky.TabIndex = 102
        '
        'btnCiselnikMJ
        '
        Appearance5.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Me.btnCiselnikMJ.Appearance = Appearance5
        Me.btnCiselnikMJ.ForeColor = System.Drawing.Color.Black
        Me.btnCiselnikMJ.Location = New System.Drawing.Point(546, 30)
        Me.btnCiselnikMJ.Name = "btnCiselnikMJ"
        Me.btnCiselnikMJ.Size = New System.Drawing.Size(24, 20)
        Me.btnCiselnikMJ.TabIndex = 103
        Me.btnCiselnikMJ.TabStop = False
        '
        'Label6
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance6
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(90, 20)
        Me.Label6.TabIndex = 35
        Me.Label6.Tag = "<LS:29#>"
        Me.Label6.Text = "Množství MJ :"
        '
        'nmeMnozstvi
        '
        Me.nmeMnozstvi.AutoSize = False
        Me.nmeMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nmeMnozstvi.FormatString = "### ##0.000"
        Me.nmeMnozstvi.Location = New System.Drawing.Point(98, 30)
        Me.nmeMnozstvi.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeMnozstvi.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeMnozstvi.MaskInput = "nnn nnn.nnn"
        Me.nmeMnozstvi.Name = "nmeMnozstvi"
        Me.nmeMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeMnozstvi.Size = New System.Drawing.Size(102, 19)
        Me.nmeMnozstvi.TabIndex = 1
        Me.nmeMnozstvi.Value = CType(1, Decimal)
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(500, 287)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 9
        Me.BtnStorno.Tag = "<LS:36#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(302, 287)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 7
        Me.BtnOK.Tag = "<LS:33#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnRetry
        '
        Me.BtnRetry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRetry.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.BtnRetry.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnRetry.Location = New System.Drawing.Point(396, 287)
        Me.BtnRetry.Name = "BtnRetry"
        Me.BtnRetry.ShowOutline = False
        Me.BtnRetry.Size = New System.Drawing.Size(98, 28)
        Me.BtnRetry.TabIndex = 8
        Me.BtnRetry.Tag = "<LS:34#>"
        Me.BtnRetry.Text = "Uložit + nová"
        '
        'TbMain
        '
        Me.TbMain.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TbMain.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.TbMain.Controls.Add(Me.UltraTabPageControl7)
        Me.TbMain.Location = New System.Drawing.Point(8, 163)
        Me.TbMain.Name = "TbMain"
        Me.TbMain.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.TbMain.Size = New System.Drawing.Size(578, 92)
        Me.TbMain.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.StateButtons
        Me.TbMain.TabIndex = 302
        UltraTab1.Key = "POZ"
        UltraTab1.TabPage = Me.UltraTabPageControl7
        UltraTab1.Text = "Poznámka"
        Me.TbMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.TbMain.Tag = "<LS:32#>"
        Me.TbMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.TbMain.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(576, 71)
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Location = New System.Drawing.Point(8, 29)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(578, 128)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.StateButtons
        Me.UltraTabControl1.TabIndex = 367
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Skladové číslo"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2})
        Me.UltraTabControl1.Tag = "<LS:28#>"
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(576, 107)
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Common
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(596, 22)
        Me.InfoLabel1.TabIndex = 368
        Me.InfoLabel1.UnlockButton = False
        '
        'AX_ObchodniPripad1
        '
        Me.AX_ObchodniPripad1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AX_ObchodniPripad1.BackColor_Label = System.Drawing.Color.White
        Me.AX_ObchodniPripad1.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.AX_ObchodniPripad1.Format = Core.AX_ObchodniPripad.AXFormat.CC_TT
        Me.AX_ObchodniPripad1.IDKontakt = -1
        Me.AX_ObchodniPripad1.IDPripad = -1
        Me.AX_ObchodniPripad1.IsReadOnly = False
        Me.AX_ObchodniPripad1.Location = New System.Drawing.Point(8, 259)
        Me.AX_ObchodniPripad1.Name = "AX_ObchodniPripad1"
        Me.AX_ObchodniPripad1.Size = New System.Drawing.Size(578, 22)
        Me.AX_ObchodniPripad1.TabIndex = 373
        Me.AX_ObchodniPripad1.View_AddButton = True
        Me.AX_ObchodniPripad1.View_ClearButton = True
        Me.AX_ObchodniPripad1.View_EditButton = True
        Me.AX_ObchodniPripad1.View_GetButton = True
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardSquare
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'Add_Polozka_Zbozi_Fill_Panel
        '
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.AX_ObchodniPripad1)
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.InfoLabel1)
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.TbMain)
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.BtnRetry)
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Add_Polozka_Zbozi_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Add_Polozka_Zbozi_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Polozka_Zbozi_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Polozka_Zbozi_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.Add_Polozka_Zbozi_Fill_Panel.Name = "Add_Polozka_Zbozi_Fill_Panel"
        Me.Add_Polozka_Zbozi_Fill_Panel.Size = New System.Drawing.Size(596, 322)
        Me.Add_Polozka_Zbozi_Fill_Panel.TabIndex = 0
        '
        '_Add_Polozka_Zbozi_Toolbars_Dock_Area_Left
        '
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Left.Name = "_Add_Polozka_Zbozi_Toolbars_Dock_Area_Left"
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 322)
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_Polozka_Zbozi_Toolbars_Dock_Area_Right
        '
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(600, 24)
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Right.Name = "_Add_Polozka_Zbozi_Toolbars_Dock_Area_Right"
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 322)
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_Polozka_Zbozi_Toolbars_Dock_Area_Top
        '
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Top.Name = "_Add_Polozka_Zbozi_Toolbars_Dock_Area_Top"
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(604, 24)
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_Polozka_Zbozi_Toolbars_Dock_Area_Bottom
        '
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 346)
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Bottom.Name = "_Add_Polozka_Zbozi_Toolbars_Dock_Area_Bottom"
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(604, 4)
        Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Add_Polozka_Zbozi
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(604, 350)
        Me.Controls.Add(Me.Add_Polozka_Zbozi_Fill_Panel)
        Me.Controls.Add(Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Add_Polozka_Zbozi_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_Polozka_Zbozi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:27#>"
        Me.Text = "Položka nabídky od dodavatele - zboží"
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.nm_Cena_MJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_Celkem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbMain.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_Polozka_Zbozi_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Add_Polozka_Zbozi_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Add_Polozka_Zbozi_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Polozka_Zbozi_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Polozka_Zbozi_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Polozka_Zbozi_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnRetry As Ixleza.Controls.IStandardButton
    Friend WithEvents nmeMnozstvi As Ixleza.Controls.INumericEditor
    Friend WithEvents btnCiselnikMJ As Ixleza.Controls.IStandardButton
    Public WithEvents cboMJednotky As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents Polozka_Produkt1 As Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt
    Friend WithEvents TbMain As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Public WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents AX_ObchodniPripad1 As Core.AX_ObchodniPripad
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi1 As Ixleza.Controls.ILabel
    Public WithEvents lblCenaCelkem As Ixleza.Controls.ILabel
    Public WithEvents lblCenaMJ As Ixleza.Controls.ILabel
    Friend WithEvents nm_Cena_MJ As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_Celkem As Ixleza.Controls.INumericEditor
End Class
End Namespace
