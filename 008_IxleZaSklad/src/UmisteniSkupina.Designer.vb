<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UmisteniSkupina
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim BtnEdit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim BtnDelete As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim UltraTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("ctlDeleted")
        Dim BtnExport As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ToolbarButton As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim UltraTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim btnRemove As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim BtnExport_ As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim btnRefresh As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ControlContainerTool2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("ctlDeleted")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UmisteniSkupina))
        Dim Appearance_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("White", -1957589608)
        Dim Appearance_2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Black", -1957589607)
        Dim Appearance_3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Gray", -1957589606)
        Dim Appearance_4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("GrayLight", -1957589605)
        Dim Appearance_5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("BlueDark", -1957589604)
        Dim Appearance_6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Blue", -1957589603)
        Dim Appearance_7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("BlueLight", -1957589602)
        Dim Appearance_8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("RedDark", -1957589601)
        Dim Appearance_9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Red", -1957589600)
        Dim Appearance_10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("RedCrimson", -1957589599)
        Dim Appearance_11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("RedLight", -1957589598)
        Dim Appearance_12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Green", -1957589597)
        Dim Appearance_13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("GreenLight", -1957589596)
        Dim Appearance_14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("YelowDark", -1957589595)
        Dim Appearance_15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Yelow", -1957589594)
        Dim Appearance_16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("YelowLight", -1957589593)
        Dim Appearance_17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DIC", -1957589592)
        Dim Appearance_18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DR", -1957589591)
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Dim Appearance_19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("White", -1957589608)
        Dim Appearance_20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Black", -1957589607)
        Dim Appearance_21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Gray", -1957589606)
        Dim Appearance_22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("GrayLight", -1957589605)
        Dim Appearance_23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("BlueDark", -1957589604)
        Dim Appearance_24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Blue", -1957589603)
        Dim Appearance_25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("BlueLight", -1957589602)
        Dim Appearance_26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("RedDark", -1957589601)
        Dim Appearance_27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Red", -1957589600)
        Dim Appearance_28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("RedCrimson", -1957589599)
        Dim Appearance_29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("RedLight", -1957589598)
        Dim Appearance_30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Green", -1957589597)
        Dim Appearance_31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("GreenLight", -1957589596)
        Dim Appearance_32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("YelowDark", -1957589595)
        Dim Appearance_33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Yelow", -1957589594)
        Dim Appearance_34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("YelowLight", -1957589593)
        Dim Appearance_35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DIC", -1957589592)
        Dim Appearance_36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DR", -1957589591)
        Dim PagingInfo2 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkDeleted = New Ixleza.Controls.IStandardCheckBox
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblUmisteni = New Ixleza.Controls.ILabel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnUpravit = New Ixleza.Controls.IStandardButton
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnEditDynamic = New Ixleza.Controls.IStandardButton
        Me.chkViewLocationHistory = New Ixleza.Controls.ISwitch
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Grd = New Core.IxleZaGrid
        Me.grdDynamic = New Core.IxleZaGrid
        Me.btnMovesDynamic = New Ixleza.Controls.IStandardButton
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.chkDeleted, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.chkViewLocationHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDynamic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(570, 328)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkDeleted)
        Me.Panel1.Controls.Add(Me.Grd)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(570, 328)
        Me.Panel1.TabIndex = 209
        '
        'chkDeleted
        '
        Me.chkDeleted.AutoTranslate = True
        Me.chkDeleted.BackColor = System.Drawing.Color.Transparent
        Me.chkDeleted.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDeleted.Location = New System.Drawing.Point(160, 67)
        Me.chkDeleted.Name = "chkDeleted"
        Me.chkDeleted.Size = New System.Drawing.Size(132, 18)
        Me.chkDeleted.TabIndex = 220
        Me.chkDeleted.Text = "Zobrazit odstraněné"
        Me.chkDeleted.Visible = False
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 303)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel1
        Me.UltraToolbarsManager1.LockToolbars = True
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        BtnEdit.InstanceProps.IsFirstInGroup = True
        BtnDelete.InstanceProps.IsFirstInGroup = True
        UltraTool7.InstanceProps.IsFirstInGroup = True
        ControlContainerTool1.ControlName = "chkDeleted"
        ControlContainerTool1.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {BtnEdit, BtnDelete, UltraTool7, ControlContainerTool1})
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Appearance28.Image = My.Resources.Resources.Export
        BtnExport.SharedPropsInternal.AppearancesSmall.Appearance = Appearance28
        BtnExport.SharedPropsInternal.Caption = "Export"
        BtnExport.SharedPropsInternal.Tag = "<LS:465#>"
        Appearance5.Image = My.Resources.Resources._New
        ToolbarButton.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ToolbarButton.SharedPropsInternal.Caption = "Přidat"
        ToolbarButton.SharedPropsInternal.Tag = "<LS:466#>"
        Appearance8.Image = My.Resources.Resources.Delete
        UltraTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        UltraTool4.SharedPropsInternal.Caption = "Odstranit"
        UltraTool4.SharedPropsInternal.Tag = "<LS:467#>"
        PopupMenuTool1.SharedPropsInternal.Caption = "mn_PopUp"
        PopupMenuTool1.SharedPropsInternal.Visible = False
        UltraTool1.InstanceProps.IsFirstInGroup = True
        BtnExport_.InstanceProps.IsFirstInGroup = True
        btnRefresh.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {UltraTool1, btnRemove, BtnExport_, btnRefresh})
        Appearance2.Image = My.Resources.Resources.refresh_16
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool2.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool2.SharedPropsInternal.Tag = "<LS:468#>"
        ControlContainerTool2.ControlName = "chkDeleted"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {BtnExport, ToolbarButton, UltraTool4, PopupMenuTool1, ButtonTool2, ControlContainerTool2})
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(570, 25)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 303)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 328)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(570, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(570, 25)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(570, 328)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblUmisteni)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(570, 328)
        Me.Panel2.TabIndex = 1
        '
        'lblUmisteni
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.FontData.SizeInPoints = 14.0!
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblUmisteni.Appearance = Appearance1
        Me.lblUmisteni.AutoTranslate = True
        Me.lblUmisteni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUmisteni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUmisteni.Location = New System.Drawing.Point(0, 0)
        Me.lblUmisteni.Name = "lblUmisteni"
        Me.lblUmisteni.Size = New System.Drawing.Size(570, 283)
        Me.lblUmisteni.TabIndex = 5
        Me.lblUmisteni.Text = "UltraLabel1"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.btnUpravit)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 283)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel3.Size = New System.Drawing.Size(570, 45)
        Me.Panel3.TabIndex = 10
        '
        'btnUpravit
        '
        Appearance3.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Appearance3.ForeColor = System.Drawing.Color.SteelBlue
        Me.btnUpravit.Appearance = Appearance3
        Me.btnUpravit.AutoSize = True
        Me.btnUpravit.AutoTranslate = True
        Me.btnUpravit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnUpravit.Dock = System.Windows.Forms.DockStyle.Right
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btnUpravit.HotTrackAppearance = Appearance4
        Me.btnUpravit.Location = New System.Drawing.Point(476, 10)
        Me.btnUpravit.Name = "btnUpravit"
        Me.btnUpravit.Padding = New System.Drawing.Size(5, 0)
        Me.btnUpravit.ShowFocusRect = False
        Me.btnUpravit.ShowOutline = False
        Me.btnUpravit.Size = New System.Drawing.Size(84, 25)
        Me.btnUpravit.TabIndex = 0
        Me.btnUpravit.Text = "Upravit pozici"
        Me.btnUpravit.UseAppStyling = False
        Me.btnUpravit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnUpravit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.grdDynamic)
        Me.UltraTabPageControl3.Controls.Add(Me.Panel4)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(570, 328)
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnMovesDynamic)
        Me.Panel4.Controls.Add(Me.btnEditDynamic)
        Me.Panel4.Controls.Add(Me.chkViewLocationHistory)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 300)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5, 5, 10, 5)
        Me.Panel4.Size = New System.Drawing.Size(570, 28)
        Me.Panel4.TabIndex = 211
        '
        'btnEditDynamic
        '
        Appearance52.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance52.BorderColor = System.Drawing.Color.Silver
        Appearance52.ForeColor = System.Drawing.Color.SteelBlue
        Me.btnEditDynamic.Appearance = Appearance52
        Me.btnEditDynamic.AutoSize = True
        Me.btnEditDynamic.AutoTranslate = True
        Me.btnEditDynamic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnEditDynamic.Dock = System.Windows.Forms.DockStyle.Right
        Appearance50.BackColor = System.Drawing.Color.White
        Appearance50.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btnEditDynamic.HotTrackAppearance = Appearance50
        Me.btnEditDynamic.Location = New System.Drawing.Point(508, 5)
        Me.btnEditDynamic.Name = "btnEditDynamic"
        Me.btnEditDynamic.Padding = New System.Drawing.Size(5, 0)
        Me.btnEditDynamic.ShowFocusRect = False
        Me.btnEditDynamic.ShowOutline = False
        Me.btnEditDynamic.Size = New System.Drawing.Size(52, 18)
        Me.btnEditDynamic.TabIndex = 211
        Me.btnEditDynamic.Text = "Upravit"
        Me.btnEditDynamic.UseAppStyling = False
        Me.btnEditDynamic.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnEditDynamic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkViewLocationHistory
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.BorderColor = System.Drawing.Color.Transparent
        Appearance7.Image = CType(resources.GetObject("Appearance48.Image"), Object)
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.chkViewLocationHistory.Appearance = Appearance7
        Me.chkViewLocationHistory.BackColor = System.Drawing.Color.Transparent
        Me.chkViewLocationHistory.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkViewLocationHistory.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.BorderColor = System.Drawing.Color.Transparent
        Appearance9.Image = CType(resources.GetObject("Appearance49.Image"), Object)
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.chkViewLocationHistory.CheckedAppearance = Appearance9
        Me.chkViewLocationHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkViewLocationHistory.Location = New System.Drawing.Point(5, 5)
        Me.chkViewLocationHistory.Name = "chkViewLocationHistory"
        Me.chkViewLocationHistory.Size = New System.Drawing.Size(555, 18)
        Me.chkViewLocationHistory.Style = Infragistics.Win.EditCheckStyle.Check
        Me.chkViewLocationHistory.TabIndex = 210
        Me.chkViewLocationHistory.Text = "Zobrazit prázdné a odstraněné pozice"
        Me.chkViewLocationHistory.UseAppStyling = False
        Me.chkViewLocationHistory.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.AutoTranslate = True
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(570, 328)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.UltraTabControl1.TabIndex = 221
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Umisteni"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Umisteni_Zjednodusene"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "tab1"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(570, 328)
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.Grd.ApprovingAutoCheck = False
        Me.Grd.ApprovingFieldDocument = ""
        Me.Grd.ApprovingFieldIndicator = ""
        Me.Grd.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.Grd.AutoClipboard = True
        Me.Grd.AutoTranslate = True
        Me.Grd.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mn_PopUp")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultClipboardColumn = ""
        Me.Grd.DefaultPageSize = 30000
        Appearance_1.BackColor = System.Drawing.Color.White
        Appearance_1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_1.BorderColor = System.Drawing.Color.White
        Appearance_2.BackColor = System.Drawing.Color.Black
        Appearance_2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_2.BorderColor = System.Drawing.Color.Black
        Appearance_3.BackColor = System.Drawing.Color.DarkGray
        Appearance_3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_3.BorderColor = System.Drawing.Color.DarkGray
        Appearance_4.BackColor = System.Drawing.Color.Silver
        Appearance_4.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_4.BorderColor = System.Drawing.Color.Silver
        Appearance_5.BackColor = System.Drawing.Color.DarkBlue
        Appearance_5.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_5.BorderColor = System.Drawing.Color.DarkBlue
        Appearance_6.BackColor = System.Drawing.Color.RoyalBlue
        Appearance_6.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_6.BorderColor = System.Drawing.Color.RoyalBlue
        Appearance_7.BackColor = System.Drawing.Color.Cyan
        Appearance_7.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_7.BorderColor = System.Drawing.Color.Cyan
        Appearance_8.BackColor = System.Drawing.Color.DarkRed
        Appearance_8.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_8.BorderColor = System.Drawing.Color.DarkRed
        Appearance_9.BackColor = System.Drawing.Color.Red
        Appearance_9.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_9.BorderColor = System.Drawing.Color.Red
        Appearance_10.BackColor = System.Drawing.Color.Crimson
        Appearance_10.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_10.BorderColor = System.Drawing.Color.Crimson
        Appearance_11.BackColor = System.Drawing.Color.IndianRed
        Appearance_11.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_11.BorderColor = System.Drawing.Color.IndianRed
        Appearance_12.BackColor = System.Drawing.Color.LimeGreen
        Appearance_12.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_12.BorderColor = System.Drawing.Color.LimeGreen
        Appearance_13.BackColor = System.Drawing.Color.SpringGreen
        Appearance_13.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_13.BorderColor = System.Drawing.Color.SpringGreen
        Appearance_14.BackColor = System.Drawing.Color.Goldenrod
        Appearance_14.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_14.BorderColor = System.Drawing.Color.Goldenrod
        Appearance_15.BackColor = System.Drawing.Color.Gold
        Appearance_15.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_15.BorderColor = System.Drawing.Color.Gold
        Appearance_16.BackColor = System.Drawing.Color.Khaki
        Appearance_16.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_16.BorderColor = System.Drawing.Color.Khaki
        Appearance_17.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Appearance_18.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance_18.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.Grd.DisplayLayout.Appearances.Add(Appearance_1)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance_2)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance_3)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance_4)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance_5)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance_6)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance_7)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance_8)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance_9)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance_10)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance_11)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance_12)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance_13)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance_14)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance_15)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance_16)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance_17)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance_18)
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.HoldSelection = True
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.Grd.InfoPanelForeColor = System.Drawing.Color.DimGray
        Me.Grd.iParentColumn = ""
        Me.Grd.iQryFind = ""
        Me.Grd.iQryLevel1 = ""
        Me.Grd.iQryLevel2 = ""
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(0, 25)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné přiřazené pozice"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.ProgressBar
        Me.Grd.RowIndicatorCondition_Black = -1
        Me.Grd.RowIndicatorCondition_Blue = -1
        Me.Grd.RowIndicatorCondition_BlueDark = -1
        Me.Grd.RowIndicatorCondition_BlueLight = -1
        Me.Grd.RowIndicatorCondition_Gray = -1
        Me.Grd.RowIndicatorCondition_GrayDark = -1
        Me.Grd.RowIndicatorCondition_GrayLight = -1
        Me.Grd.RowIndicatorCondition_Green = -1
        Me.Grd.RowIndicatorCondition_GreenLight = -1
        Me.Grd.RowIndicatorCondition_Red = -1
        Me.Grd.RowIndicatorCondition_RedCrimson = -1
        Me.Grd.RowIndicatorCondition_RedDark = -1
        Me.Grd.RowIndicatorCondition_RedLight = -1
        Me.Grd.RowIndicatorCondition_White = -1
        Me.Grd.RowIndicatorCondition_Yelow = -1
        Me.Grd.RowIndicatorCondition_YelowDark = -1
        Me.Grd.RowIndicatorCondition_YelowLight = -1
        Me.Grd.RowIndicatorEnabled = False
        Me.Grd.RowIndicatorFieldData = ""
        Me.Grd.SetDataReadOnly = True
        Me.Grd.Size = New System.Drawing.Size(570, 303)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 208
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        'grdDynamic
        '
        Me.grdDynamic.AddButtonText = "Nová položka"
        Me.grdDynamic.ApprovingAutoCheck = False
        Me.grdDynamic.ApprovingFieldDocument = ""
        Me.grdDynamic.ApprovingFieldIndicator = ""
        Me.grdDynamic.ApprovingVisibleFields = CType(resources.GetObject("grdDynamic.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.grdDynamic.AutoClipboard = True
        Me.grdDynamic.AutoTranslate = True
        Me.grdDynamic.CommandTimeout = 600000
        Me.grdDynamic.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdDynamic.DefaultClipboardColumn = ""
        Me.grdDynamic.DefaultPageSize = 30000
        Appearance_19.BackColor = System.Drawing.Color.White
        Appearance_19.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_19.BorderColor = System.Drawing.Color.White
        Appearance_20.BackColor = System.Drawing.Color.Black
        Appearance_20.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_20.BorderColor = System.Drawing.Color.Black
        Appearance_21.BackColor = System.Drawing.Color.DarkGray
        Appearance_21.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_21.BorderColor = System.Drawing.Color.DarkGray
        Appearance_22.BackColor = System.Drawing.Color.Silver
        Appearance_22.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_22.BorderColor = System.Drawing.Color.Silver
        Appearance_23.BackColor = System.Drawing.Color.DarkBlue
        Appearance_23.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_23.BorderColor = System.Drawing.Color.DarkBlue
        Appearance_24.BackColor = System.Drawing.Color.RoyalBlue
        Appearance_24.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_24.BorderColor = System.Drawing.Color.RoyalBlue
        Appearance_25.BackColor = System.Drawing.Color.Cyan
        Appearance_25.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_25.BorderColor = System.Drawing.Color.Cyan
        Appearance_26.BackColor = System.Drawing.Color.DarkRed
        Appearance_26.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_26.BorderColor = System.Drawing.Color.DarkRed
        Appearance_27.BackColor = System.Drawing.Color.Red
        Appearance_27.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_27.BorderColor = System.Drawing.Color.Red
        Appearance_28.BackColor = System.Drawing.Color.Crimson
        Appearance_28.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_28.BorderColor = System.Drawing.Color.Crimson
        Appearance_29.BackColor = System.Drawing.Color.IndianRed
        Appearance_29.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_29.BorderColor = System.Drawing.Color.IndianRed
        Appearance_30.BackColor = System.Drawing.Color.LimeGreen
        Appearance_30.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_30.BorderColor = System.Drawing.Color.LimeGreen
        Appearance_31.BackColor = System.Drawing.Color.SpringGreen
        Appearance_31.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_31.BorderColor = System.Drawing.Color.SpringGreen
        Appearance_32.BackColor = System.Drawing.Color.Goldenrod
        Appearance_32.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_32.BorderColor = System.Drawing.Color.Goldenrod
        Appearance_33.BackColor = System.Drawing.Color.Gold
        Appearance_33.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_33.BorderColor = System.Drawing.Color.Gold
        Appearance_34.BackColor = System.Drawing.Color.Khaki
        Appearance_34.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance_34.BorderColor = System.Drawing.Color.Khaki
        Appearance_35.Image = CType(resources.GetObject("Appearance42.Image"), Object)
        Appearance_36.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance_36.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.grdDynamic.DisplayLayout.Appearances.Add(Appearance_19)
        Me.grdDynamic.DisplayLayout.Appearances.Add(Appearance_20)
        Me.grdDynamic.DisplayLayout.Appearances.Add(Appearance_21)
        Me.grdDynamic.DisplayLayout.Appearances.Add(Appearance_22)
        Me.grdDynamic.DisplayLayout.Appearances.Add(Appearance_23)
        Me.grdDynamic.DisplayLayout.Appearances.Add(Appearance_24)
        Me.grdDynamic.DisplayLayout.Appearances.Add(Appearance_25)
        Me.grdDynamic.DisplayLayout.Appearances.Add(Appearance_26)
        Me.grdDynamic.DisplayLayout.Appearances.Add(Appearance_27)
        Me.grdDynamic.DisplayLayout.Appearances.Add(Appearance_28)
        Me.grdDynamic.DisplayLayout.Appearances.Add(Appearance_29)
        Me.grdDynamic.DisplayLayout.Appearances.Add(Appearance_30)
        Me.grdDynamic.DisplayLayout.Appearances.Add(Appearance_31)
        Me.grdDynamic.DisplayLayout.Appearances.Add(Appearance_32)
        Me.grdDynamic.DisplayLayout.Appearances.Add(Appearance_33)
        Me.grdDynamic.DisplayLayout.Appearances.Add(Appearance_34)
        Me.grdDynamic.DisplayLayout.Appearances.Add(Appearance_35)
        Me.grdDynamic.DisplayLayout.Appearances.Add(Appearance_36)
        Me.grdDynamic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDynamic.HoldSelection = True
        Me.grdDynamic.iAdapter1 = Nothing
        Me.grdDynamic.iAdapter2 = Nothing
        Me.grdDynamic.iChildColumn = ""
        Me.grdDynamic.iDataSet = Nothing
        Me.grdDynamic.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.grdDynamic.InfoPanelForeColor = System.Drawing.Color.DimGray
        Me.grdDynamic.iParentColumn = ""
        Me.grdDynamic.iQryFind = ""
        Me.grdDynamic.iQryLevel1 = ""
        Me.grdDynamic.iQryLevel2 = ""
        Me.grdDynamic.IsSuspended = False
        Me.grdDynamic.Location = New System.Drawing.Point(0, 0)
        Me.grdDynamic.Name = "grdDynamic"
        Me.grdDynamic.NoItemsLabel = "Žádné přiřazené pozice"
        PagingInfo2.ColumnForCount = "ID"
        PagingInfo2.ColumnSortOver = "Kod_Zbozi"
        PagingInfo2.CurrentPageIndex = 1
        PagingInfo2.PageSize = 30000
        PagingInfo2.Rows = 0
        Me.grdDynamic.Pager = PagingInfo2
        Me.grdDynamic.PagerEnabled = False
        Me.grdDynamic.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.ProgressBar
        Me.grdDynamic.RowIndicatorCondition_Black = -1
        Me.grdDynamic.RowIndicatorCondition_Blue = -1
        Me.grdDynamic.RowIndicatorCondition_BlueDark = -1
        Me.grdDynamic.RowIndicatorCondition_BlueLight = -1
        Me.grdDynamic.RowIndicatorCondition_Gray = -1
        Me.grdDynamic.RowIndicatorCondition_GrayDark = -1
        Me.grdDynamic.RowIndicatorCondition_GrayLight = -1
        Me.grdDynamic.RowIndicatorCondition_Green = -1
        Me.grdDynamic.RowIndicatorCondition_GreenLight = -1
        Me.grdDynamic.RowIndicatorCondition_Red = -1
        Me.grdDynamic.RowIndicatorCondition_RedCrimson = -1
        Me.grdDynamic.RowIndicatorCondition_RedDark = -1
        Me.grdDynamic.RowIndicatorCondition_RedLight = -1
        Me.grdDynamic.RowIndicatorCondition_White = -1
        Me.grdDynamic.RowIndicatorCondition_Yelow = -1
        Me.grdDynamic.RowIndicatorCondition_YelowDark = -1
        Me.grdDynamic.RowIndicatorCondition_YelowLight = -1
        Me.grdDynamic.RowIndicatorEnabled = False
        Me.grdDynamic.RowIndicatorFieldData = ""
        Me.grdDynamic.SetDataReadOnly = True
        Me.grdDynamic.Size = New System.Drawing.Size(570, 300)
        Me.grdDynamic.StyleSetName = "gridstyle1"
        Me.grdDynamic.TabIndex = 209
        Me.grdDynamic.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.grdDynamic.ViewAddButton = False
        '
        'btnMovesDynamic
        '
        Appearance6.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Appearance6.ForeColor = System.Drawing.Color.SteelBlue
        Me.btnMovesDynamic.Appearance = Appearance6
        Me.btnMovesDynamic.AutoSize = True
        Me.btnMovesDynamic.AutoTranslate = True
        Me.btnMovesDynamic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnMovesDynamic.Dock = System.Windows.Forms.DockStyle.Right
        Appearance10.BackColor = System.Drawing.Color.White
        Appearance10.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btnMovesDynamic.HotTrackAppearance = Appearance10
        Me.btnMovesDynamic.Location = New System.Drawing.Point(454, 5)
        Me.btnMovesDynamic.Name = "btnMovesDynamic"
        Me.btnMovesDynamic.Padding = New System.Drawing.Size(5, 0)
        Me.btnMovesDynamic.ShowFocusRect = False
        Me.btnMovesDynamic.ShowOutline = False
        Me.btnMovesDynamic.Size = New System.Drawing.Size(54, 18)
        Me.btnMovesDynamic.TabIndex = 212
        Me.btnMovesDynamic.Text = "Pohyby"
        Me.btnMovesDynamic.UseAppStyling = False
        Me.btnMovesDynamic.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnMovesDynamic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UmisteniSkupina
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Name = "UmisteniSkupina"
        Me.Size = New System.Drawing.Size(570, 328)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.chkDeleted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.chkViewLocationHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDynamic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblUmisteni As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents chkDeleted As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnUpravit As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents grdDynamic As Core.IxleZaGrid
    Friend WithEvents chkViewLocationHistory As Ixleza.Controls.ISwitch
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnEditDynamic As Ixleza.Controls.IStandardButton
    Friend WithEvents btnMovesDynamic As Ixleza.Controls.IStandardButton
End Class
