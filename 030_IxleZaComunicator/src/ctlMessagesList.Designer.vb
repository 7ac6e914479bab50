<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlMessagesList
    Inherits System.Windows.Forms.UserControl

    'Control overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim Tool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IsReaded")
        Dim Tool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ReadAll")
        Dim Tool11 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Konverzace", "")
        Dim Tool12 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Archiv", "")
        Dim Tool14 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblsptring")
        Dim Tool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim DesignerAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DesignerAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool21 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Archiv", "")
        Dim DesignerAppearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DesignerAppearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Tool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IsReaded")
        Dim DesignerAppearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DesignerAppearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Možnosti")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CopyClipboard")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IsReaded")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ReadAll")
        Dim StateButtonTool23 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Konverzace", "")
        Dim StateButtonTool26 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Archiv", "")
        Dim Tool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ReadAll")
        Dim DesignerAppearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DesignerAppearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Tool13 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblsptring")
        Dim StateButtonTool20 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Konverzace", "")
        Dim DesignerAppearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DesignerAppearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CopyClipboard")
        Dim DesignerAppearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("White", 143674454)
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Black", 143674455)
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Gray", 143674456)
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("GrayLight", 143674457)
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("BlueDark", 143674458)
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Blue", 143674459)
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("BlueLight", 143674460)
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("RedDark", 143674461)
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Red", 143674462)
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("RedCrimson", 143674463)
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("RedLight", 143674464)
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Green", 143674465)
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("GreenLight", 143674466)
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("YelowDark", 143674467)
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Yelow", 143674468)
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("YelowLight", 143674469)
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DIC", 143674470)
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DR", 143674471)
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Odeslal")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zprava")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ikona")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Link")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MsgType")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Column1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Odeslal")
        Dim Column2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Zprava")
        Dim Column3 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Ikona")
        Dim Column4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Link")
        Dim Column5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Datum")
        Dim Column6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MsgType")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Me.UltraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.pnGrid = New System.Windows.Forms.Panel()
        Me.pnGrid_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me._pnGrid_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._pnGrid_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnGrid_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnGrid_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IxleZaGrid1 = New Core.IxleZaGrid()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnGrid.SuspendLayout()
        Me.pnGrid_Fill_Panel.ClientArea.SuspendLayout()
        Me.pnGrid_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraDataSource1
        '
        Me.UltraDataSource1.Band.Columns.AddRange(New Object() {Column1, Column2, Column3, Column4, Column5, Column6})
        '
        'pnGrid
        '
        Me.pnGrid.Controls.Add(Me.pnGrid_Fill_Panel)
        Me.pnGrid.Controls.Add(Me._pnGrid_Toolbars_Dock_Area_Left)
        Me.pnGrid.Controls.Add(Me._pnGrid_Toolbars_Dock_Area_Right)
        Me.pnGrid.Controls.Add(Me._pnGrid_Toolbars_Dock_Area_Bottom)
        Me.pnGrid.Controls.Add(Me._pnGrid_Toolbars_Dock_Area_Top)
        Me.pnGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnGrid.Location = New System.Drawing.Point(0, 0)
        Me.pnGrid.Name = "pnGrid"
        Me.pnGrid.Size = New System.Drawing.Size(515, 429)
        Me.pnGrid.TabIndex = 3
        '
        'pnGrid_Fill_Panel
        '
        '
        'pnGrid_Fill_Panel.ClientArea
        '
        Me.pnGrid_Fill_Panel.ClientArea.Controls.Add(Me.IxleZaGrid1)
        Me.pnGrid_Fill_Panel.ClientArea.Controls.Add(Me.Panel3)
        Me.pnGrid_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnGrid_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnGrid_Fill_Panel.Location = New System.Drawing.Point(0, 43)
        Me.pnGrid_Fill_Panel.Name = "pnGrid_Fill_Panel"
        Me.pnGrid_Fill_Panel.Size = New System.Drawing.Size(515, 386)
        Me.pnGrid_Fill_Panel.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gray
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 385)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(515, 1)
        Me.Panel3.TabIndex = 2
        '
        '_pnGrid_Toolbars_Dock_Area_Left
        '
        Me._pnGrid_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnGrid_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._pnGrid_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnGrid_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnGrid_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 43)
        Me._pnGrid_Toolbars_Dock_Area_Left.Name = "_pnGrid_Toolbars_Dock_Area_Left"
        Me._pnGrid_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 386)
        Me._pnGrid_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.pnGrid
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        Tool10.InstanceProps.IsFirstInGroup = True
        Tool11.InstanceProps.IsFirstInGroup = True
        Tool12.InstanceProps.IsFirstInGroup = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Tool8, Tool10, Tool11, Tool12, Tool14, Tool6})
        UltraToolbar2.Settings.UseLargeImages = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar2.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        DesignerAppearance1.Image = My.Resources.Resources.Refresh_32__2_
        ButtonTool2.SharedPropsInternal.AppearancesLarge.Appearance = DesignerAppearance1
        DesignerAppearance2.Image = My.Resources.Resources.Refresh_16
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = DesignerAppearance2
        ButtonTool2.SharedPropsInternal.Caption = "Aktualizovat"
        DesignerAppearance7.Image = My.Resources.Resources.Clock_White1
        StateButtonTool21.SharedPropsInternal.AppearancesLarge.Appearance = DesignerAppearance7
        DesignerAppearance8.Image = My.Resources.Resources.Clock_White
        StateButtonTool21.SharedPropsInternal.AppearancesSmall.Appearance = DesignerAppearance8
        StateButtonTool21.SharedPropsInternal.Caption = "Archív"
        StateButtonTool21.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        DesignerAppearance19.Image = My.Resources.Resources.Email_Read_Orange
        Tool7.SharedPropsInternal.AppearancesLarge.Appearance = DesignerAppearance19
        DesignerAppearance20.Image = My.Resources.Resources.Email_Read_Orange1
        Tool7.SharedPropsInternal.AppearancesSmall.Appearance = DesignerAppearance20
        Tool7.SharedPropsInternal.Caption = "Označit jako přečtené"
        PopupMenuTool2.SharedPropsInternal.Caption = "Možnosti"
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        StateButtonTool23.InstanceProps.IsFirstInGroup = True
        Tool5.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool5, ButtonTool3, StateButtonTool23, StateButtonTool26, Tool5})
        DesignerAppearance21.Image = My.Resources.Resources.Email_Read_Orange_Progress_Green
        ButtonTool4.SharedPropsInternal.AppearancesLarge.Appearance = DesignerAppearance21
        DesignerAppearance22.Image = My.Resources.Resources.Email_Read_Orange_Progress_Green1
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = DesignerAppearance22
        ButtonTool4.SharedPropsInternal.Caption = "Označit vše jako přečtené"
        Tool13.SharedPropsInternal.Spring = True
        DesignerAppearance23.Image = My.Resources.Resources.Email_Send_to_Many_White
        StateButtonTool20.SharedPropsInternal.AppearancesLarge.Appearance = DesignerAppearance23
        DesignerAppearance24.Image = My.Resources.Resources.msg_16_group
        StateButtonTool20.SharedPropsInternal.AppearancesSmall.Appearance = DesignerAppearance24
        StateButtonTool20.SharedPropsInternal.Caption = "Konverzace"
        StateButtonTool20.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
        DesignerAppearance10.Image = My.Resources.Resources.Copy
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = DesignerAppearance10
        ButtonTool6.SharedPropsInternal.Caption = "Kopírovat do schránky"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, StateButtonTool21, Tool7, PopupMenuTool2, ButtonTool4, Tool13, StateButtonTool20, ButtonTool6})
        '
        '_pnGrid_Toolbars_Dock_Area_Right
        '
        Me._pnGrid_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnGrid_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._pnGrid_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnGrid_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnGrid_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(515, 43)
        Me._pnGrid_Toolbars_Dock_Area_Right.Name = "_pnGrid_Toolbars_Dock_Area_Right"
        Me._pnGrid_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 386)
        Me._pnGrid_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pnGrid_Toolbars_Dock_Area_Bottom
        '
        Me._pnGrid_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnGrid_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._pnGrid_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnGrid_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnGrid_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 429)
        Me._pnGrid_Toolbars_Dock_Area_Bottom.Name = "_pnGrid_Toolbars_Dock_Area_Bottom"
        Me._pnGrid_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(515, 0)
        Me._pnGrid_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pnGrid_Toolbars_Dock_Area_Top
        '
        Me._pnGrid_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnGrid_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._pnGrid_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnGrid_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnGrid_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnGrid_Toolbars_Dock_Area_Top.Name = "_pnGrid_Toolbars_Dock_Area_Top"
        Me._pnGrid_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(515, 43)
        Me._pnGrid_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'IxleZaGrid1
        '
        Me.IxleZaGrid1.AddButtonText = "Nová položka"
        Me.IxleZaGrid1.ApprovingAutoCheck = False
        Me.IxleZaGrid1.ApprovingFieldDocument = ""
        Me.IxleZaGrid1.ApprovingFieldIndicator = ""
        Me.IxleZaGrid1.ApprovingVisibleFields = Nothing
        Me.IxleZaGrid1.AutoTranslate = True
        Me.IxleZaGrid1.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.IxleZaGrid1, "Možnosti")
        Me.IxleZaGrid1.DataMember = Nothing
        Me.IxleZaGrid1.DefaultPageSize = 30000
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.BorderColor = System.Drawing.Color.White
        Appearance6.BackColor = System.Drawing.Color.Black
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.Color.Black
        Appearance8.BackColor = System.Drawing.Color.DarkGray
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.Color.DarkGray
        Appearance9.BackColor = System.Drawing.Color.Silver
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance10.BackColor = System.Drawing.Color.DarkBlue
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.BorderColor = System.Drawing.Color.DarkBlue
        Appearance11.BackColor = System.Drawing.Color.RoyalBlue
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.BorderColor = System.Drawing.Color.RoyalBlue
        Appearance13.BackColor = System.Drawing.Color.Cyan
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.BorderColor = System.Drawing.Color.Cyan
        Appearance14.BackColor = System.Drawing.Color.DarkRed
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.Color.DarkRed
        Appearance15.BackColor = System.Drawing.Color.Red
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.BorderColor = System.Drawing.Color.Red
        Appearance16.BackColor = System.Drawing.Color.Crimson
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.Color.Crimson
        Appearance17.BackColor = System.Drawing.Color.IndianRed
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.BorderColor = System.Drawing.Color.IndianRed
        Appearance18.BackColor = System.Drawing.Color.LimeGreen
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.BorderColor = System.Drawing.Color.LimeGreen
        Appearance20.BackColor = System.Drawing.Color.SpringGreen
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.BorderColor = System.Drawing.Color.SpringGreen
        Appearance23.BackColor = System.Drawing.Color.Goldenrod
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.BorderColor = System.Drawing.Color.Goldenrod
        Appearance24.BackColor = System.Drawing.Color.Gold
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.BorderColor = System.Drawing.Color.Gold
        Appearance25.BackColor = System.Drawing.Color.Khaki
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.BorderColor = System.Drawing.Color.Khaki
        Appearance27.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance5)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance6)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance8)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance9)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance10)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance11)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance13)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance14)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance15)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance16)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance17)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance18)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance20)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance23)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance24)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance25)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance26)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance27)
        Me.IxleZaGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeaderLines = 2
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance28.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance28.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn9.Header.Appearance = Appearance28
        UltraGridColumn9.Header.VisiblePosition = 0
        UltraGridColumn9.RowLayoutColumnInfo.OriginX = 1
        UltraGridColumn9.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn9.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(235, 0)
        UltraGridColumn9.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        UltraGridColumn9.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn9.RowLayoutColumnInfo.SpanY = 1
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance29.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance29.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn10.Header.Appearance = Appearance29
        UltraGridColumn10.Header.VisiblePosition = 1
        UltraGridColumn10.RowLayoutColumnInfo.OriginX = 1
        UltraGridColumn10.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn10.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(437, 0)
        UltraGridColumn10.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        UltraGridColumn10.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn10.RowLayoutColumnInfo.SpanY = 1
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance30.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance30.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn11.Header.Appearance = Appearance30
        UltraGridColumn11.Header.VisiblePosition = 2
        UltraGridColumn11.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn11.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn11.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(71, 0)
        UltraGridColumn11.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 40)
        UltraGridColumn11.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn11.RowLayoutColumnInfo.SpanY = 2
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance31.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance31.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn12.Header.Appearance = Appearance31
        UltraGridColumn12.Header.VisiblePosition = 3
        UltraGridColumn12.Hidden = True
        UltraGridColumn12.RowLayoutColumnInfo.OriginX = 5
        UltraGridColumn12.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn12.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(50, 0)
        UltraGridColumn12.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        UltraGridColumn12.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn12.RowLayoutColumnInfo.SpanY = 1
        Appearance32.TextHAlignAsString = "Right"
        UltraGridColumn8.CellAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance33.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance33.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn8.Header.Appearance = Appearance33
        UltraGridColumn8.Header.VisiblePosition = 4
        UltraGridColumn8.RowLayoutColumnInfo.OriginX = 3
        UltraGridColumn8.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn8.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(70, 0)
        UltraGridColumn8.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        UltraGridColumn8.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn8.RowLayoutColumnInfo.SpanY = 1
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance34.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance34.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn13.Header.Appearance = Appearance34
        UltraGridColumn13.Header.VisiblePosition = 5
        UltraGridColumn13.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn13.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn13.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(132, 0)
        UltraGridColumn13.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        UltraGridColumn13.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn13.RowLayoutColumnInfo.SpanY = 1
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn8, UltraGridColumn13})
        UltraGridBand1.IndentationGroupByRow = 25
        UltraGridBand1.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.GroupLayout
        Me.IxleZaGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.IxleZaGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.IxleZaGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.IxleZaGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Me.IxleZaGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.IxleZaGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.IxleZaGrid1.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.Both
        Me.IxleZaGrid1.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.Both
        Me.IxleZaGrid1.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.Solid
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.Solid
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Inset
        Me.IxleZaGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.IxleZaGrid1.DisplayLayout.Override.CellPadding = 1
        Me.IxleZaGrid1.DisplayLayout.Override.CellSpacing = 0
        Me.IxleZaGrid1.DisplayLayout.Override.FilterComparisonStyle = Infragistics.Win.UltraWinGrid.FilterComparisonStyle.Or
        Me.IxleZaGrid1.DisplayLayout.Override.FilterComparisonType = Infragistics.Win.UltraWinGrid.FilterComparisonType.CaseSensitive
        Me.IxleZaGrid1.DisplayLayout.Override.FilterEvaluationTrigger = Infragistics.Win.UltraWinGrid.FilterEvaluationTrigger.OnCellValueChange
        Me.IxleZaGrid1.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.IxleZaGrid1.DisplayLayout.Override.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button
        Me.IxleZaGrid1.DisplayLayout.Override.GroupBySummaryDisplayStyle = Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle.SummaryCells
        Appearance35.ForeColor = System.Drawing.Color.White
        Appearance35.TextHAlignAsString = "Right"
        Me.IxleZaGrid1.DisplayLayout.Override.GroupBySummaryValueAppearance = Appearance35
        Me.IxleZaGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.IxleZaGrid1.DisplayLayout.Override.NullText = ""
        Me.IxleZaGrid1.DisplayLayout.Override.RowFilterAction = Infragistics.Win.UltraWinGrid.RowFilterAction.HideFilteredOutRows
        Me.IxleZaGrid1.DisplayLayout.Override.RowFilterMode = Infragistics.Win.UltraWinGrid.RowFilterMode.AllRowsInBand
        Me.IxleZaGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.IxleZaGrid1.DisplayLayout.Override.RowSelectorWidth = 5
        Me.IxleZaGrid1.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.IxleZaGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Me.IxleZaGrid1.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.IxleZaGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.IxleZaGrid1.DisplayLayout.UseFixedHeaders = True
        Me.IxleZaGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IxleZaGrid1.HoldSelection = False
        Me.IxleZaGrid1.iAdapter1 = Nothing
        Me.IxleZaGrid1.iAdapter2 = Nothing
        Me.IxleZaGrid1.iChildColumn = ""
        Me.IxleZaGrid1.iDataSet = Nothing
        Me.IxleZaGrid1.iParentColumn = ""
        Me.IxleZaGrid1.iQryLevel1 = ""
        Me.IxleZaGrid1.iQryLevel2 = ""
        Me.IxleZaGrid1.IsSuspended = False
        Me.IxleZaGrid1.Location = New System.Drawing.Point(0, 0)
        Me.IxleZaGrid1.Name = "IxleZaGrid1"
        Me.IxleZaGrid1.NoItemsLabel = "Žádné zprávy"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.IxleZaGrid1.Pager = PagingInfo1
        Me.IxleZaGrid1.PagerEnabled = False
        Me.IxleZaGrid1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Footer
        Me.IxleZaGrid1.RowIndicatorCondition_Black = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Blue = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Gray = 1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Green = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GreenLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Red = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedCrimson = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_White = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Yelow = 0
        Me.IxleZaGrid1.RowIndicatorCondition_YelowDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_YelowLight = -1
        Me.IxleZaGrid1.RowIndicatorEnabled = True
        Me.IxleZaGrid1.RowIndicatorFieldData = "IDRowIndicator"
        Me.IxleZaGrid1.SetDataReadOnly = True
        Me.IxleZaGrid1.Size = New System.Drawing.Size(515, 385)
        Me.IxleZaGrid1.StyleSetName = "gridstyle1"
        Me.IxleZaGrid1.TabIndex = 0
        Me.IxleZaGrid1.Text = "IxleZaGrid1"
        Me.IxleZaGrid1.ViewAddButton = False
        '
        'ctlMessagesList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnGrid)
        Me.Name = "ctlMessagesList"
        Me.Size = New System.Drawing.Size(515, 429)
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnGrid.ResumeLayout(False)
        Me.pnGrid_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.pnGrid_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents pnGrid As System.Windows.Forms.Panel
    Friend WithEvents pnGrid_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents _pnGrid_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnGrid_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnGrid_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnGrid_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource

End Class
