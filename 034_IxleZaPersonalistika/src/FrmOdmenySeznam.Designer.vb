<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOdmenySeznam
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool
        Dim ControlContainerTool2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool
        Dim resources As System.ComponentModel.ComponentResourceManager
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        resources = New System.ComponentModel.ComponentResourceManager(GetType(FrmOdmenySeznam))
        Dim Tab_UZIVATELE As Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        ControlContainerTool1 = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("ControlContainerTool1")
        ControlContainerTool2 = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("ControlContainerTool1")
        Appearance1 = New Infragistics.Win.Appearance
        Appearance2 = New Infragistics.Win.Appearance
        Tab_UZIVATELE = New Infragistics.Win.UltraWinTabControl.UltraTab
        UltraTab2 = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.chk_ShowArchiveItem = New Ixleza.Controls.IStandardCheckBox
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl1_Fill_Panel = New System.Windows.Forms.Panel
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ImgUser = New System.Windows.Forms.PictureBox
        Me.ImgStredisko = New System.Windows.Forms.PictureBox
        Me.ImgProvoz = New System.Windows.Forms.PictureBox
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.AX_Odmeny1 = New IxleZa.Personalistika.Zamestnanci.AX_Odmeny
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cboYear = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.cboMonth = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabControl2 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.FrmOdmenySeznam_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraToolbarsManager2 = New Ixleza.Controls.IToolbar
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl1_Fill_Panel.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgProvoz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.cboYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        Me.FrmOdmenySeznam_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chk_ShowArchiveItem
        '
        Me.chk_ShowArchiveItem.Location = New System.Drawing.Point(74, 245)
        Me.chk_ShowArchiveItem.Name = "chk_ShowArchiveItem"
        Me.chk_ShowArchiveItem.Size = New System.Drawing.Size(216, 17)
        Me.chk_ShowArchiveItem.TabIndex = 5
        Me.chk_ShowArchiveItem.Text = "Zobrazit archivované zaměstnance"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraTabPageControl1_Fill_Panel)
        Me.UltraTabPageControl1.Controls.Add(Me._UltraTabPageControl1_Toolbars_Dock_Area_Left)
        Me.UltraTabPageControl1.Controls.Add(Me._UltraTabPageControl1_Toolbars_Dock_Area_Right)
        Me.UltraTabPageControl1.Controls.Add(Me._UltraTabPageControl1_Toolbars_Dock_Area_Top)
        Me.UltraTabPageControl1.Controls.Add(Me._UltraTabPageControl1_Toolbars_Dock_Area_Bottom)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(234, 363)
        '
        'UltraTabPageControl1_Fill_Panel
        '
        Me.UltraTabPageControl1_Fill_Panel.Controls.Add(Me.chk_ShowArchiveItem)
        Me.UltraTabPageControl1_Fill_Panel.Controls.Add(Me.Grd)
        Me.UltraTabPageControl1_Fill_Panel.Controls.Add(Me.ImgUser)
        Me.UltraTabPageControl1_Fill_Panel.Controls.Add(Me.ImgStredisko)
        Me.UltraTabPageControl1_Fill_Panel.Controls.Add(Me.ImgProvoz)
        Me.UltraTabPageControl1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraTabPageControl1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabPageControl1_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1_Fill_Panel.Name = "UltraTabPageControl1_Fill_Panel"
        Me.UltraTabPageControl1_Fill_Panel.Size = New System.Drawing.Size(234, 345)
        Me.UltraTabPageControl1_Fill_Panel.TabIndex = 0
        '
        'Grd
        '
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        UltraGridBand1.Override.DefaultRowHeight = 10
        UltraGridBand1.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        UltraGridBand1.SummaryFooterCaption = ""
        Me.Grd.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.GroupByBox.ButtonConnectorColor = System.Drawing.Color.LightGray
        Me.Grd.DisplayLayout.InterBandSpacing = 0
        Me.Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Grd.DisplayLayout.Override.RowSelectorWidth = 12
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Me.Grd.DisplayLayout.PriorityScrolling = True
        Me.Grd.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Grd.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 0)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(234, 345)
        Me.Grd.TabIndex = 284
        '
        'ImgUser
        '
        Me.ImgUser.Image = CType(resources.GetObject("ImgUser.Image"), System.Drawing.Image)
        Me.ImgUser.Location = New System.Drawing.Point(222, 228)
        Me.ImgUser.Name = "ImgUser"
        Me.ImgUser.Size = New System.Drawing.Size(46, 34)
        Me.ImgUser.TabIndex = 287
        Me.ImgUser.TabStop = False
        Me.ImgUser.Visible = False
        '
        'ImgStredisko
        '
        Me.ImgStredisko.Image = CType(resources.GetObject("ImgStredisko.Image"), System.Drawing.Image)
        Me.ImgStredisko.Location = New System.Drawing.Point(172, 230)
        Me.ImgStredisko.Name = "ImgStredisko"
        Me.ImgStredisko.Size = New System.Drawing.Size(46, 34)
        Me.ImgStredisko.TabIndex = 286
        Me.ImgStredisko.TabStop = False
        Me.ImgStredisko.Visible = False
        '
        'ImgProvoz
        '
        Me.ImgProvoz.Image = CType(resources.GetObject("ImgProvoz.Image"), System.Drawing.Image)
        Me.ImgProvoz.Location = New System.Drawing.Point(120, 232)
        Me.ImgProvoz.Name = "ImgProvoz"
        Me.ImgProvoz.Size = New System.Drawing.Size(46, 34)
        Me.ImgProvoz.TabIndex = 285
        Me.ImgProvoz.TabStop = False
        Me.ImgProvoz.Visible = False
        '
        '_UltraTabPageControl1_Toolbars_Dock_Area_Left
        '
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Left.Name = "_UltraTabPageControl1_Toolbars_Dock_Area_Left"
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 345)
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.UltraTabPageControl1
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.ShowToolTips = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar1.DockedRow = 0
        ControlContainerTool1.ControlName = "chk_ShowArchiveItem"
        ControlContainerTool1.InstanceProps.Width = 216
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ControlContainerTool1})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        ControlContainerTool2.ControlName = "chk_ShowArchiveItem"
        ControlContainerTool2.SharedProps.Caption = "ControlContainerTool1"
        ControlContainerTool2.SharedProps.Spring = True
        ControlContainerTool2.SharedProps.Width = 216
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ControlContainerTool2})
        '
        '_UltraTabPageControl1_Toolbars_Dock_Area_Right
        '
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(234, 0)
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Right.Name = "_UltraTabPageControl1_Toolbars_Dock_Area_Right"
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 345)
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_UltraTabPageControl1_Toolbars_Dock_Area_Top
        '
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Top.Name = "_UltraTabPageControl1_Toolbars_Dock_Area_Top"
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(234, 0)
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_UltraTabPageControl1_Toolbars_Dock_Area_Bottom
        '
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 345)
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Bottom.Name = "_UltraTabPageControl1_Toolbars_Dock_Area_Bottom"
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(234, 18)
        Me._UltraTabPageControl1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.AX_Odmeny1)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(622, 363)
        '
        'AX_Odmeny1
        '
        Me.AX_Odmeny1.ColHeaders = True
        Me.AX_Odmeny1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Odmeny1.Hide_Aktivni = False
        Me.AX_Odmeny1.Hide_Castka = False
        Me.AX_Odmeny1.Hide_Datum = False
        Me.AX_Odmeny1.Hide_Druh = False
        Me.AX_Odmeny1.Hide_Jmeno = False
        Me.AX_Odmeny1.Hide_Popis = False
        Me.AX_Odmeny1.Hide_Styl = False
        Me.AX_Odmeny1.Hide_Zavedl = False
        Me.AX_Odmeny1.Hide_Zpracovano = False
        Me.AX_Odmeny1.Hide_Zrusil = False
        Me.AX_Odmeny1.Location = New System.Drawing.Point(0, 30)
        Me.AX_Odmeny1.Name = "AX_Odmeny1"
        Me.AX_Odmeny1.Show_AddButton = True
        Me.AX_Odmeny1.Size = New System.Drawing.Size(622, 333)
        Me.AX_Odmeny1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.cboYear)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.cboMonth)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(622, 30)
        Me.Panel1.TabIndex = 1
        '
        'cboYear
        '
        Me.cboYear.FormatString = ""
        Me.cboYear.Location = New System.Drawing.Point(212, 4)
        Me.cboYear.MaskInput = "nnnn"
        Me.cboYear.MaxValue = 2100
        Me.cboYear.MinValue = 1900
        Me.cboYear.Name = "cboYear"
        Me.cboYear.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.cboYear.Size = New System.Drawing.Size(84, 21)
        Me.cboYear.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.cboYear.TabIndex = 397
        Me.cboYear.Value = 2000
        '
        'Label2
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance1
        Me.Label2.Location = New System.Drawing.Point(176, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 20)
        Me.Label2.TabIndex = 396
        Me.Label2.Text = "Rok:"
        '
        'cboMonth
        '
        Me.cboMonth.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.cboMonth.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboMonth.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.cboMonth.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMonth.Location = New System.Drawing.Point(52, 4)
        Me.cboMonth.MaxDropDownItems = 15
        Me.cboMonth.Name = "cboMonth"
        Me.cboMonth.Size = New System.Drawing.Size(114, 19)
        Me.cboMonth.TabIndex = 395
        '
        'Label1
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance2
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 20)
        Me.Label1.TabIndex = 394
        Me.Label1.Text = "Měsíc:"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Location = New System.Drawing.Point(10, 8)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(236, 384)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.PropertyPage
        Me.UltraTabControl1.TabIndex = 2
        Tab_UZIVATELE.TabPage = Me.UltraTabPageControl1
        Tab_UZIVATELE.Text = "Zaměstnanci"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {Tab_UZIVATELE})
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(234, 363)
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl2.Location = New System.Drawing.Point(252, 8)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(624, 384)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.PropertyPage
        Me.UltraTabControl2.TabIndex = 3
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Odměny a pokuty vybraného zaměstnance"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2})
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(622, 363)
        '
        'FrmOdmenySeznam_Fill_Panel
        '
        Me.FrmOdmenySeznam_Fill_Panel.Controls.Add(Me.UltraTabControl2)
        Me.FrmOdmenySeznam_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.FrmOdmenySeznam_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmOdmenySeznam_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmOdmenySeznam_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.FrmOdmenySeznam_Fill_Panel.Name = "FrmOdmenySeznam_Fill_Panel"
        Me.FrmOdmenySeznam_Fill_Panel.Size = New System.Drawing.Size(884, 422)
        Me.FrmOdmenySeznam_Fill_Panel.TabIndex = 0
        '
        'UltraToolbarsManager2
        '
        Me.UltraToolbarsManager2.DesignerFlags = 1
        Me.UltraToolbarsManager2.DockWithinContainer = Me
        Me.UltraToolbarsManager2.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager2.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardMDIChildAppearance
        '
        '_FrmOdmenySeznam_Toolbars_Dock_Area_Left
        '
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Left.Name = "_FrmOdmenySeznam_Toolbars_Dock_Area_Left"
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 422)
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_FrmOdmenySeznam_Toolbars_Dock_Area_Right
        '
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(888, 24)
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Right.Name = "_FrmOdmenySeznam_Toolbars_Dock_Area_Right"
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 422)
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_FrmOdmenySeznam_Toolbars_Dock_Area_Top
        '
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Top.Name = "_FrmOdmenySeznam_Toolbars_Dock_Area_Top"
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(892, 24)
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_FrmOdmenySeznam_Toolbars_Dock_Area_Bottom
        '
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 446)
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Bottom.Name = "_FrmOdmenySeznam_Toolbars_Dock_Area_Bottom"
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(892, 4)
        Me._FrmOdmenySeznam_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'FrmOdmenySeznam
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(892, 450)
        Me.Controls.Add(Me.FrmOdmenySeznam_Fill_Panel)
        Me.Controls.Add(Me._FrmOdmenySeznam_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmOdmenySeznam_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmOdmenySeznam_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmOdmenySeznam_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmOdmenySeznam"
        Me.Text = "Odměny a pokuty zaměstnance"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1_Fill_Panel.ResumeLayout(False)
        Me.UltraTabPageControl1_Fill_Panel.PerformLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgProvoz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cboYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        Me.FrmOdmenySeznam_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents AX_Odmeny1 As IxleZa.Personalistika.Zamestnanci.AX_Odmeny
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabControl2 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ImgUser As System.Windows.Forms.PictureBox
    Friend WithEvents ImgStredisko As System.Windows.Forms.PictureBox
    Friend WithEvents ImgProvoz As System.Windows.Forms.PictureBox
    Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cboYear As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents cboMonth As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chk_ShowArchiveItem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraTabPageControl1_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _UltraTabPageControl1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _UltraTabPageControl1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents FrmOdmenySeznam_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraToolbarsManager2 As Ixleza.Controls.IToolbar
    Friend WithEvents _FrmOdmenySeznam_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmOdmenySeznam_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmOdmenySeznam_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmOdmenySeznam_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
End Class
