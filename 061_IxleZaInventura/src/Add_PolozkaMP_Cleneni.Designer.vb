<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_PolozkaMP_Cleneni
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_PolozkaMP_Cleneni))
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LblMenaNase = New Ixleza.Controls.ILabel()
        Me.Polozka_Produkt1 = New Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.nmCenaCelkem = New Ixleza.Controls.INumericEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.nmCenaMJ = New Ixleza.Controls.INumericEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.LblMJ1 = New Ixleza.Controls.ILabel()
        Me.nmeManko = New Ixleza.Controls.INumericEditor()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.UltraTabControl3 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabControl5 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage5 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.BtnRetry = New Ixleza.Controls.IStandardButton()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.InfoLabel1 = New Core.InfoLabel()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Add_PolozkaMP_Cleneni_Fill_Panel = New System.Windows.Forms.Panel()
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.nmCenaCelkem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCenaMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeManko, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl3.SuspendLayout()
        CType(Me.UltraTabControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl5.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_PolozkaMP_Cleneni_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.LblMenaNase)
        Me.UltraTabPageControl3.Controls.Add(Me.Polozka_Produkt1)
        Me.UltraTabPageControl3.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(518, 27)
        '
        'LblMenaNase
        '
        Appearance1.TextHAlignAsString = "Center"
        Me.LblMenaNase.Appearance = Appearance1
        Me.LblMenaNase.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMenaNase.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMenaNase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMenaNase.Location = New System.Drawing.Point(812, 4)
        Me.LblMenaNase.Name = "LblMenaNase"
        Me.LblMenaNase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMenaNase.Size = New System.Drawing.Size(38, 20)
        Me.LblMenaNase.TabIndex = 308
        Me.LblMenaNase.Text = "---"
        '
        'Polozka_Produkt1
        '
        Me.Polozka_Produkt1.BackColor = System.Drawing.Color.Gainsboro
        Me.Polozka_Produkt1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Polozka_Produkt1.GetPodprodukt = True
        Me.Polozka_Produkt1.HledatProdukty = False
        Me.Polozka_Produkt1.IDDodavatel = -1
        Me.Polozka_Produkt1.IDPodprodukt = -1
        Me.Polozka_Produkt1.IDSklad = -1
        Me.Polozka_Produkt1.IDSkupina = -1
        Me.Polozka_Produkt1.isReadOnly = False
        Me.Polozka_Produkt1.Location = New System.Drawing.Point(0, 3)
        Me.Polozka_Produkt1.Name = "Polozka_Produkt1"
        Me.Polozka_Produkt1.ProductLabel = "Skladové číslo :"
        Me.Polozka_Produkt1.Size = New System.Drawing.Size(518, 22)
        Me.Polozka_Produkt1.TabIndex = 1
        Me.Polozka_Produkt1.ViewAddButton = True
        Me.Polozka_Produkt1.ViewClearButton = True
        Me.Polozka_Produkt1.ViewEditButton = True
        Me.Polozka_Produkt1.ViewFindButton = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(518, 3)
        Me.Panel1.TabIndex = 309
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(518, 3)
        Me.Panel2.TabIndex = 107
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.nmCenaCelkem)
        Me.UltraTabPageControl4.Controls.Add(Me.Label2)
        Me.UltraTabPageControl4.Controls.Add(Me.nmCenaMJ)
        Me.UltraTabPageControl4.Controls.Add(Me.Label1)
        Me.UltraTabPageControl4.Controls.Add(Me.LblMJ1)
        Me.UltraTabPageControl4.Controls.Add(Me.nmeManko)
        Me.UltraTabPageControl4.Controls.Add(Me.Label5)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(518, 85)
        '
        'nmCenaCelkem
        '
        Me.nmCenaCelkem.AutoSize = False
        Me.nmCenaCelkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmCenaCelkem.FormatString = "#0"
        Me.nmCenaCelkem.Location = New System.Drawing.Point(122, 50)
        Me.nmCenaCelkem.MaskInput = "-nnnnnn.nn"
        Me.nmCenaCelkem.Name = "nmCenaCelkem"
        Me.nmCenaCelkem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCenaCelkem.Size = New System.Drawing.Size(100, 19)
        Me.nmCenaCelkem.TabIndex = 109
        Me.nmCenaCelkem.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance2
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(6, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(114, 18)
        Me.Label2.TabIndex = 110
        Me.Label2.Tag = "<LS:27#>"
        Me.Label2.Text = "Cena celkem :"
        '
        'nmCenaMJ
        '
        Me.nmCenaMJ.AutoSize = False
        Me.nmCenaMJ.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmCenaMJ.FormatString = "#0"
        Me.nmCenaMJ.Location = New System.Drawing.Point(122, 28)
        Me.nmCenaMJ.MaskInput = "-nnnnnn.nn"
        Me.nmCenaMJ.Name = "nmCenaMJ"
        Me.nmCenaMJ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCenaMJ.Size = New System.Drawing.Size(100, 19)
        Me.nmCenaMJ.TabIndex = 107
        Me.nmCenaMJ.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance3
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(6, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(114, 18)
        Me.Label1.TabIndex = 108
        Me.Label1.Tag = "<LS:26#>"
        Me.Label1.Text = "Cena za MJ :"
        '
        'LblMJ1
        '
        Appearance4.TextHAlignAsString = "Left"
        Me.LblMJ1.Appearance = Appearance4
        Me.LblMJ1.Location = New System.Drawing.Point(224, 6)
        Me.LblMJ1.Name = "LblMJ1"
        Me.LblMJ1.Size = New System.Drawing.Size(54, 20)
        Me.LblMJ1.TabIndex = 106
        Me.LblMJ1.Text = "Label2"
        '
        'nmeManko
        '
        Me.nmeManko.AutoSize = False
        Me.nmeManko.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmeManko.FormatString = "#0"
        Me.nmeManko.Location = New System.Drawing.Point(122, 6)
        Me.nmeManko.MaskInput = "-nnnnnn.nn"
        Me.nmeManko.Name = "nmeManko"
        Me.nmeManko.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeManko.Size = New System.Drawing.Size(100, 19)
        Me.nmeManko.TabIndex = 1
        Me.nmeManko.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance5
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(6, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(114, 18)
        Me.Label5.TabIndex = 35
        Me.Label5.Tag = "<LS:25#>"
        Me.Label5.Text = "Množství :"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.TxtPoznamka)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(518, 97)
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.TxtPoznamka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPoznamka.Location = New System.Drawing.Point(0, 0)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(518, 97)
        Me.TxtPoznamka.TabIndex = 0
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabControl3
        '
        Me.UltraTabControl3.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabControl3.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl3.Location = New System.Drawing.Point(6, 26)
        Me.UltraTabControl3.Name = "UltraTabControl3"
        Me.UltraTabControl3.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UltraTabControl3.Size = New System.Drawing.Size(520, 48)
        Me.UltraTabControl3.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.UltraTabControl3.TabIndex = 282
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Skladové číslo"
        Me.UltraTabControl3.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3})
        Me.UltraTabControl3.Tag = "<LS:23#>"
        Me.UltraTabControl3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl3.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(518, 27)
        '
        'UltraTabControl5
        '
        Me.UltraTabControl5.Controls.Add(Me.UltraTabSharedControlsPage5)
        Me.UltraTabControl5.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl5.Location = New System.Drawing.Point(6, 80)
        Me.UltraTabControl5.Name = "UltraTabControl5"
        Me.UltraTabControl5.SharedControlsPage = Me.UltraTabSharedControlsPage5
        Me.UltraTabControl5.Size = New System.Drawing.Size(520, 106)
        Me.UltraTabControl5.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.UltraTabControl5.TabIndex = 283
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Množství"
        Me.UltraTabControl5.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4})
        Me.UltraTabControl5.Tag = "<LS:24#>"
        Me.UltraTabControl5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl5.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage5
        '
        Me.UltraTabSharedControlsPage5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage5.Name = "UltraTabSharedControlsPage5"
        Me.UltraTabSharedControlsPage5.Size = New System.Drawing.Size(518, 85)
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Location = New System.Drawing.Point(6, 192)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(520, 118)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.UltraTabControl1.TabIndex = 284
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Poznámka"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.UltraTabControl1.Tag = "<LS:28#>"
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(518, 97)
        '
        'BtnRetry
        '
        Me.BtnRetry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRetry.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnRetry.Location = New System.Drawing.Point(350, 322)
        Me.BtnRetry.Name = "BtnRetry"
        Me.BtnRetry.ShowOutline = False
        Me.BtnRetry.Size = New System.Drawing.Size(92, 28)
        Me.BtnRetry.TabIndex = 286
        Me.BtnRetry.Tag = "<LS:30#>"
        Me.BtnRetry.Text = "Uložit + nová"
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(446, 322)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(82, 28)
        Me.BtnCancel.TabIndex = 287
        Me.BtnCancel.Tag = "<LS:31#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(264, 322)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(82, 28)
        Me.BtnOK.TabIndex = 285
        Me.BtnOK.Tag = "<LS:29#>"
        Me.BtnOK.Text = "Uložit"
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Chyba
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(536, 22)
        Me.InfoLabel1.TabIndex = 288
        Me.InfoLabel1.UnlockButton = False
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.WindowsXPToolbar
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'Add_PolozkaMP_Cleneni_Fill_Panel
        '
        Me.Add_PolozkaMP_Cleneni_Fill_Panel.Controls.Add(Me.InfoLabel1)
        Me.Add_PolozkaMP_Cleneni_Fill_Panel.Controls.Add(Me.BtnRetry)
        Me.Add_PolozkaMP_Cleneni_Fill_Panel.Controls.Add(Me.BtnCancel)
        Me.Add_PolozkaMP_Cleneni_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Add_PolozkaMP_Cleneni_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.Add_PolozkaMP_Cleneni_Fill_Panel.Controls.Add(Me.UltraTabControl5)
        Me.Add_PolozkaMP_Cleneni_Fill_Panel.Controls.Add(Me.UltraTabControl3)
        Me.Add_PolozkaMP_Cleneni_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_PolozkaMP_Cleneni_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_PolozkaMP_Cleneni_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.Add_PolozkaMP_Cleneni_Fill_Panel.Name = "Add_PolozkaMP_Cleneni_Fill_Panel"
        Me.Add_PolozkaMP_Cleneni_Fill_Panel.Size = New System.Drawing.Size(536, 356)
        Me.Add_PolozkaMP_Cleneni_Fill_Panel.TabIndex = 0
        Me.Add_PolozkaMP_Cleneni_Fill_Panel.Tag = ""
        '
        '_Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Left
        '
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Left.Name = "_Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Left"
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 356)
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Right
        '
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(540, 24)
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Right.Name = "_Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Right"
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 356)
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Top
        '
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Top.Name = "_Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Top"
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(544, 24)
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Bottom
        '
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 380)
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Bottom.Name = "_Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Bottom"
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(544, 4)
        Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Add_PolozkaMP_Cleneni
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(544, 384)
        Me.Controls.Add(Me.Add_PolozkaMP_Cleneni_Fill_Panel)
        Me.Controls.Add(Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_PolozkaMP_Cleneni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:22#>"
        Me.Text = "Položka objednávky"
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.nmCenaCelkem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCenaMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeManko, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl3.ResumeLayout(False)
        CType(Me.UltraTabControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl5.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_PolozkaMP_Cleneni_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Add_PolozkaMP_Cleneni_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_PolozkaMP_Cleneni_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents Polozka_Produkt1 As Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt
    Friend WithEvents UltraTabControl3 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents LblMenaNase As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabControl5 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage5 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents BtnRetry As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents LblMJ1 As Ixleza.Controls.ILabel
    Friend WithEvents nmeManko As Ixleza.Controls.INumericEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents nmCenaMJ As Ixleza.Controls.INumericEditor
    Friend WithEvents nmCenaCelkem As Ixleza.Controls.INumericEditor
End Class
