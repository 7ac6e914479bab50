Namespace Dodavatele
Partial Class Add_Polozka_text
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Polozka_text))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TxtPolozka = New Ixleza.Controls.ITextEditor
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.nm_Cena_MJ = New Ixleza.Controls.INumericEditor
        Me.lblMena_Cizi2 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi1 = New Ixleza.Controls.ILabel
        Me.lblCenaCelkem = New Ixleza.Controls.ILabel
        Me.lblCenaMJ = New Ixleza.Controls.ILabel
        Me.nm_Cena_Celkem = New Ixleza.Controls.INumericEditor
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.nmeMnozstvi = New Ixleza.Controls.INumericEditor
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnRetry = New Ixleza.Controls.IStandardButton
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.InfoLabel1 = New Core.InfoLabel
        Me.AX_ObchodniPripad1 = New Core.AX_ObchodniPripad
        Me.UltraTabControl2 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.TbMain = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.Add_Polozka_text_Fill_Panel = New System.Windows.Forms.Panel
        Me._Add_Polozka_text_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Add_Polozka_text_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Add_Polozka_text_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Add_Polozka_text_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.TxtPolozka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.nm_Cena_MJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena_Celkem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbMain.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_Polozka_text_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.TxtPolozka)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(576, 59)
        '
        'TxtPolozka
        '
        Me.TxtPolozka.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.TxtPolozka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPolozka.Location = New System.Drawing.Point(0, 0)
        Me.TxtPolozka.Multiline = True
        Me.TxtPolozka.Name = "TxtPolozka"
        Me.TxtPolozka.Size = New System.Drawing.Size(576, 59)
        Me.TxtPolozka.TabIndex = 1
        Me.TxtPolozka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.nm_Cena_MJ)
        Me.UltraTabPageControl2.Controls.Add(Me.lblMena_Cizi2)
        Me.UltraTabPageControl2.Controls.Add(Me.lblMena_Cizi1)
        Me.UltraTabPageControl2.Controls.Add(Me.lblCenaCelkem)
        Me.UltraTabPageControl2.Controls.Add(Me.lblCenaMJ)
        Me.UltraTabPageControl2.Controls.Add(Me.nm_Cena_Celkem)
        Me.UltraTabPageControl2.Controls.Add(Me.Label6)
        Me.UltraTabPageControl2.Controls.Add(Me.nmeMnozstvi)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(576, 71)
        '
        'nm_Cena_MJ
        '
        Me.nm_Cena_MJ.AutoSize = False
        Me.nm_Cena_MJ.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Cena_MJ.FormatString = "## ### ##0.000"
        Me.nm_Cena_MJ.Location = New System.Drawing.Point(96, 24)
        Me.nm_Cena_MJ.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_MJ.Name = "nm_Cena_MJ"
        Me.nm_Cena_MJ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_MJ.Size = New System.Drawing.Size(102, 20)
        Me.nm_Cena_MJ.TabIndex = 363
        '
        'lblMena_Cizi2
        '
        Appearance19.TextHAlignAsString = "Left"
        Me.lblMena_Cizi2.Appearance = Appearance19
        Me.lblMena_Cizi2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi2.Location = New System.Drawing.Point(202, 48)
        Me.lblMena_Cizi2.Name = "lblMena_Cizi2"
        Me.lblMena_Cizi2.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.lblMena_Cizi2.Size = New System.Drawing.Size(48, 18)
        Me.lblMena_Cizi2.TabIndex = 368
        Me.lblMena_Cizi2.Text = "---"
        '
        'lblMena_Cizi1
        '
        Appearance20.TextHAlignAsString = "Left"
        Me.lblMena_Cizi1.Appearance = Appearance20
        Me.lblMena_Cizi1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi1.Location = New System.Drawing.Point(202, 26)
        Me.lblMena_Cizi1.Name = "lblMena_Cizi1"
        Me.lblMena_Cizi1.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.lblMena_Cizi1.Size = New System.Drawing.Size(48, 18)
        Me.lblMena_Cizi1.TabIndex = 367
        Me.lblMena_Cizi1.Text = "---"
        '
        'lblCenaCelkem
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.lblCenaCelkem.Appearance = Appearance16
        Me.lblCenaCelkem.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaCelkem.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaCelkem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaCelkem.Location = New System.Drawing.Point(6, 46)
        Me.lblCenaCelkem.Name = "lblCenaCelkem"
        Me.lblCenaCelkem.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.lblCenaCelkem.Size = New System.Drawing.Size(88, 20)
        Me.lblCenaCelkem.TabIndex = 366
        Me.lblCenaCelkem.Tag = "<LS:26#>"
        Me.lblCenaCelkem.Text = "Cena celkem :"
        '
        'lblCenaMJ
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.lblCenaMJ.Appearance = Appearance18
        Me.lblCenaMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaMJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaMJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaMJ.Location = New System.Drawing.Point(6, 24)
        Me.lblCenaMJ.Name = "lblCenaMJ"
        Me.lblCenaMJ.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.lblCenaMJ.Size = New System.Drawing.Size(88, 20)
        Me.lblCenaMJ.TabIndex = 365
        Me.lblCenaMJ.Tag = "<LS:25#>"
        Me.lblCenaMJ.Text = "Cena za MJ :"
        '
        'nm_Cena_Celkem
        '
        Me.nm_Cena_Celkem.AutoSize = False
        Me.nm_Cena_Celkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Cena_Celkem.FormatString = "## ### ##0.000"
        Me.nm_Cena_Celkem.Location = New System.Drawing.Point(96, 46)
        Me.nm_Cena_Celkem.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_Cena_Celkem.Name = "nm_Cena_Celkem"
        Me.nm_Cena_Celkem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena_Celkem.ReadOnly = True
        Me.nm_Cena_Celkem.Size = New System.Drawing.Size(102, 20)
        Me.nm_Cena_Celkem.TabIndex = 364
        '
        'Label6
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance1
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(6, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.Label6.Size = New System.Drawing.Size(88, 20)
        Me.Label6.TabIndex = 35
        Me.Label6.Tag = "<LS:24#>"
        Me.Label6.Text = "Množství MJ :"
        '
        'nmeMnozstvi
        '
        Me.nmeMnozstvi.AutoSize = False
        Me.nmeMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmeMnozstvi.FormatString = "### ##0.000"
        Me.nmeMnozstvi.Location = New System.Drawing.Point(96, 4)
        Me.nmeMnozstvi.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeMnozstvi.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmeMnozstvi.MaskInput = "nnn nnn.nnn"
        Me.nmeMnozstvi.Name = "nmeMnozstvi"
        Me.nmeMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeMnozstvi.Size = New System.Drawing.Size(102, 19)
        Me.nmeMnozstvi.TabIndex = 1
        Me.nmeMnozstvi.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.TxtPoznamka)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(576, 55)
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.TxtPoznamka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPoznamka.Location = New System.Drawing.Point(0, 0)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(576, 55)
        Me.TxtPoznamka.TabIndex = 0
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(499, 315)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 378
        Me.BtnStorno.Tag = "<LS:23#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(301, 315)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 376
        Me.BtnOK.Tag = "<LS:21#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnRetry
        '
        Me.BtnRetry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRetry.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.BtnRetry.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnRetry.Location = New System.Drawing.Point(395, 315)
        Me.BtnRetry.Name = "BtnRetry"
        Me.BtnRetry.ShowOutline = False
        Me.BtnRetry.Size = New System.Drawing.Size(98, 28)
        Me.BtnRetry.TabIndex = 377
        Me.BtnRetry.Tag = "<LS:22#>"
        Me.BtnRetry.Text = "Uložit + nová"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Location = New System.Drawing.Point(8, 27)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(578, 80)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsXPCommandArea
        Me.UltraTabControl1.TabIndex = 380
        UltraTab4.TabPage = Me.UltraTabPageControl1
        UltraTab4.Text = "Text položky"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4})
        Me.UltraTabControl1.Tag = "<LS:18#>"
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(576, 59)
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Info
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(593, 22)
        Me.InfoLabel1.TabIndex = 383
        Me.InfoLabel1.UnlockButton = False
        '
        'AX_ObchodniPripad1
        '
        Me.AX_ObchodniPripad1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AX_ObchodniPripad1.BackColor_Label = System.Drawing.Color.White
        Me.AX_ObchodniPripad1.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.AX_ObchodniPripad1.Format = Core.AX_ObchodniPripad.AXFormat.Readonly
        Me.AX_ObchodniPripad1.IDKontakt = -1
        Me.AX_ObchodniPripad1.IDPripad = -1
        Me.AX_ObchodniPripad1.IsReadOnly = False
        Me.AX_ObchodniPripad1.Location = New System.Drawing.Point(8, 287)
        Me.AX_ObchodniPripad1.Name = "AX_ObchodniPripad1"
        Me.AX_ObchodniPripad1.Size = New System.Drawing.Size(578, 22)
        Me.AX_ObchodniPripad1.TabIndex = 386
        Me.AX_ObchodniPripad1.View_AddButton = True
        Me.AX_ObchodniPripad1.View_ClearButton = True
        Me.AX_ObchodniPripad1.View_EditButton = True
        Me.AX_ObchodniPripad1.View_GetButton = True
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl2.Location = New System.Drawing.Point(8, 111)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(578, 92)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsXPCommandArea
        Me.UltraTabControl2.TabIndex = 387
        UltraTab5.TabPage = Me.UltraTabPageControl2
        UltraTab5.Text = "Skladové číslo"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5})
        Me.UltraTabControl2.Tag = "<LS:19#>"
        Me.UltraTabControl2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(576, 71)
        '
        'TbMain
        '
        Me.TbMain.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TbMain.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.TbMain.Controls.Add(Me.UltraTabPageControl7)
        Me.TbMain.Location = New System.Drawing.Point(8, 207)
        Me.TbMain.Name = "TbMain"
        Me.TbMain.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.TbMain.Size = New System.Drawing.Size(578, 76)
        Me.TbMain.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsXPCommandArea
        Me.TbMain.TabIndex = 388
        UltraTab7.Key = "POZ"
        UltraTab7.TabPage = Me.UltraTabPageControl7
        UltraTab7.Text = "Poznámka"
        Me.TbMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab7})
        Me.TbMain.Tag = "<LS:20#>"
        Me.TbMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.TbMain.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(576, 55)
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Office2003
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'Add_Polozka_text_Fill_Panel
        '
        Me.Add_Polozka_text_Fill_Panel.Controls.Add(Me.TbMain)
        Me.Add_Polozka_text_Fill_Panel.Controls.Add(Me.UltraTabControl2)
        Me.Add_Polozka_text_Fill_Panel.Controls.Add(Me.AX_ObchodniPripad1)
        Me.Add_Polozka_text_Fill_Panel.Controls.Add(Me.InfoLabel1)
        Me.Add_Polozka_text_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Add_Polozka_text_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Add_Polozka_text_Fill_Panel.Controls.Add(Me.BtnRetry)
        Me.Add_Polozka_text_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.Add_Polozka_text_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Polozka_text_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Polozka_text_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.Add_Polozka_text_Fill_Panel.Name = "Add_Polozka_text_Fill_Panel"
        Me.Add_Polozka_text_Fill_Panel.Size = New System.Drawing.Size(593, 352)
        Me.Add_Polozka_text_Fill_Panel.TabIndex = 0
        '
        '_Add_Polozka_text_Toolbars_Dock_Area_Left
        '
        Me._Add_Polozka_text_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Polozka_text_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Polozka_text_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Add_Polozka_text_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Polozka_text_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Add_Polozka_text_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._Add_Polozka_text_Toolbars_Dock_Area_Left.Name = "_Add_Polozka_text_Toolbars_Dock_Area_Left"
        Me._Add_Polozka_text_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 352)
        Me._Add_Polozka_text_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_Polozka_text_Toolbars_Dock_Area_Right
        '
        Me._Add_Polozka_text_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Polozka_text_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Polozka_text_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Add_Polozka_text_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Polozka_text_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Add_Polozka_text_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(597, 24)
        Me._Add_Polozka_text_Toolbars_Dock_Area_Right.Name = "_Add_Polozka_text_Toolbars_Dock_Area_Right"
        Me._Add_Polozka_text_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 352)
        Me._Add_Polozka_text_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_Polozka_text_Toolbars_Dock_Area_Top
        '
        Me._Add_Polozka_text_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Polozka_text_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Polozka_text_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Add_Polozka_text_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Polozka_text_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Add_Polozka_text_Toolbars_Dock_Area_Top.Name = "_Add_Polozka_text_Toolbars_Dock_Area_Top"
        Me._Add_Polozka_text_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(601, 24)
        Me._Add_Polozka_text_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_Polozka_text_Toolbars_Dock_Area_Bottom
        '
        Me._Add_Polozka_text_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Polozka_text_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Polozka_text_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Add_Polozka_text_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Polozka_text_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Add_Polozka_text_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 376)
        Me._Add_Polozka_text_Toolbars_Dock_Area_Bottom.Name = "_Add_Polozka_text_Toolbars_Dock_Area_Bottom"
        Me._Add_Polozka_text_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(601, 4)
        Me._Add_Polozka_text_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Add_Polozka_text
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(601, 380)
        Me.Controls.Add(Me.Add_Polozka_text_Fill_Panel)
        Me.Controls.Add(Me._Add_Polozka_text_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Add_Polozka_text_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Add_Polozka_text_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Add_Polozka_text_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_Polozka_text"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:17#>"
        Me.Text = "Položka nabídky od dodavatele - text"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.TxtPolozka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.nm_Cena_MJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena_Celkem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        CType(Me.TbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbMain.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_Polozka_text_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Add_Polozka_text_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Add_Polozka_text_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Polozka_text_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Polozka_text_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Polozka_text_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnRetry As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TxtPolozka As Ixleza.Controls.ITextEditor
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents AX_ObchodniPripad1 As Core.AX_ObchodniPripad
    Friend WithEvents UltraTabControl2 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents nmeMnozstvi As Ixleza.Controls.INumericEditor
    Friend WithEvents TbMain As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Public WithEvents lblMena_Cizi2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi1 As Ixleza.Controls.ILabel
    Public WithEvents lblCenaCelkem As Ixleza.Controls.ILabel
    Public WithEvents lblCenaMJ As Ixleza.Controls.ILabel
    Friend WithEvents nm_Cena_MJ As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_Celkem As Ixleza.Controls.INumericEditor
End Class
End Namespace
