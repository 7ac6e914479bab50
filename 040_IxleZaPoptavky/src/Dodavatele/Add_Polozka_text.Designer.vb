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
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Add_Polozka_text_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Add_Polozka_text_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Polozka_text_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Polozka_text_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Polozka_text_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Polozka_text))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TxtPolozka = New Ixleza.Controls.ITextEditor()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.nmeMnozstvi = New Ixleza.Controls.INumericEditor()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnRetry = New Ixleza.Controls.IStandardButton()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.InfoLabel1 = New Core.InfoLabel()
        Me.AX_ObchodniPripad1 = New Core.AX_ObchodniPripad()
        Me.UltraTabControl2 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TbMain = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Add_Polozka_text_Fill_Panel = New System.Windows.Forms.Panel()
        Me._Add_Polozka_text_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_Polozka_text_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_Polozka_text_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_Polozka_text_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.TxtPolozka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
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
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(576, 49)
        '
        'TxtPolozka
        '
        Me.TxtPolozka.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.TxtPolozka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPolozka.Location = New System.Drawing.Point(0, 0)
        Me.TxtPolozka.Multiline = True
        Me.TxtPolozka.Name = "TxtPolozka"
        Me.TxtPolozka.Size = New System.Drawing.Size(576, 49)
        Me.TxtPolozka.TabIndex = 1
        Me.TxtPolozka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Label6)
        Me.UltraTabPageControl2.Controls.Add(Me.nmeMnozstvi)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(576, 29)
        '
        'Label6
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance1
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(4, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(90, 20)
        Me.Label6.TabIndex = 35
        Me.Label6.Tag = "<LS:18#>"
        Me.Label6.Text = "Množství MJ :"
        '
        'nmeMnozstvi
        '
        Me.nmeMnozstvi.AutoSize = False
        Me.nmeMnozstvi.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nmeMnozstvi.FormatString = "### ##0.000"
        Me.nmeMnozstvi.Location = New System.Drawing.Point(94, 4)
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
        Me.TxtPoznamka.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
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
        Me.BtnStorno.Location = New System.Drawing.Point(499, 262)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 378
        Me.BtnStorno.Tag = "<LS:15#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(301, 262)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 376
        Me.BtnOK.Tag = "<LS:13#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnRetry
        '
        Me.BtnRetry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRetry.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.BtnRetry.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnRetry.Location = New System.Drawing.Point(395, 262)
        Me.BtnRetry.Name = "BtnRetry"
        Me.BtnRetry.ShowOutline = False
        Me.BtnRetry.Size = New System.Drawing.Size(98, 28)
        Me.BtnRetry.TabIndex = 377
        Me.BtnRetry.Tag = "<LS:14#>"
        Me.BtnRetry.Text = "Uložit + nová"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Location = New System.Drawing.Point(8, 26)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(578, 70)
        Me.UltraTabControl1.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 380
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Text položky"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.UltraTabControl1.Tag = "<LS:16#>"
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl1.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(576, 49)
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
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
        Me.AX_ObchodniPripad1.Format = Core.AX_ObchodniPripad.AXFormat.LabelLink
        Me.AX_ObchodniPripad1.IDKontakt = -1
        Me.AX_ObchodniPripad1.IDPripad = -1
        Me.AX_ObchodniPripad1.IsReadOnly = False
        Me.AX_ObchodniPripad1.Location = New System.Drawing.Point(8, 234)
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
        Me.UltraTabControl2.Location = New System.Drawing.Point(8, 100)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(578, 50)
        Me.UltraTabControl2.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl2.TabIndex = 387
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Skladové číslo"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2})
        Me.UltraTabControl2.Tag = "<LS:17#>"
        Me.UltraTabControl2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl2.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(576, 29)
        '
        'TbMain
        '
        Me.TbMain.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TbMain.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.TbMain.Controls.Add(Me.UltraTabPageControl7)
        Me.TbMain.Location = New System.Drawing.Point(8, 154)
        Me.TbMain.Name = "TbMain"
        Me.TbMain.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.TbMain.Size = New System.Drawing.Size(578, 76)
        Me.TbMain.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TbMain.TabIndex = 388
        UltraTab3.Key = "POZ"
        UltraTab3.TabPage = Me.UltraTabPageControl7
        UltraTab3.Text = "Poznámka"
        Me.TbMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3})
        Me.TbMain.Tag = "<LS:19#>"
        Me.TbMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.TbMain.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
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
        Me.UltraToolbarsManager1.FormDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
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
        Me.Add_Polozka_text_Fill_Panel.Size = New System.Drawing.Size(593, 299)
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
        Me._Add_Polozka_text_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 299)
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
        Me._Add_Polozka_text_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 299)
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
        Me._Add_Polozka_text_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 323)
        Me._Add_Polozka_text_Toolbars_Dock_Area_Bottom.Name = "_Add_Polozka_text_Toolbars_Dock_Area_Bottom"
        Me._Add_Polozka_text_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(601, 4)
        Me._Add_Polozka_text_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Add_Polozka_text
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(601, 327)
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
        Me.Tag = "<LS:53#>"
        Me.Text = "Položka poptávky u dodavatele - text"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.TxtPolozka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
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
End Class
End Namespace
