<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SeznamZákazník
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SeznamZákazník))
        Dim PagingInfo2 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Play")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Email")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Play")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Play")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Email")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Email")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox()
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.grd = New Core.IxleZaGrid()
        Me.IxlezaCaption1 = New Core.IxlezaCaption()
        Me._SeznamZákazník_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._SeznamZákazník_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._SeznamZákazník_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._SeznamZákazník_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraGroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1022, 224)
        Me.Panel1.TabIndex = 1
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.AutoTranslate = True
        Me.UltraGroupBox1.Controls.Add(Me.AX_Zakaznik1)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(13, 14)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(438, 183)
        Me.UltraGroupBox1.TabIndex = 1
        Me.UltraGroupBox1.Text = "Partner :"
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Zakaznik1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.HoldSearchHistory = False
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(3, 16)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Padding = New System.Windows.Forms.Padding(0, 2, 10, 0)
        Me.AX_Zakaznik1.Popisek_NazevFirmy = "Název :"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(432, 164)
        Me.AX_Zakaznik1.TabIndex = 0
        Me.AX_Zakaznik1.ToolsVisible = True
        Me.AX_Zakaznik1.ViewAddButton = False
        Me.AX_Zakaznik1.ViewAdresa = False
        Me.AX_Zakaznik1.ViewBankUcty = False
        Me.AX_Zakaznik1.ViewClearButton = True
        Me.AX_Zakaznik1.ViewDopravy = False
        Me.AX_Zakaznik1.ViewFormyUhrady = False
        Me.AX_Zakaznik1.ViewHledani = True
        Me.AX_Zakaznik1.ViewIcoDic = False
        Me.AX_Zakaznik1.ViewLokace = False
        Me.AX_Zakaznik1.ViewMena = False
        Me.AX_Zakaznik1.ViewMesto = False
        Me.AX_Zakaznik1.ViewNazev = True
        Me.AX_Zakaznik1.ViewPrijemce = False
        Me.AX_Zakaznik1.ViewProvozovny = False
        Me.AX_Zakaznik1.ViewStat = False
        Me.AX_Zakaznik1.ViewVystrahy = False
        Me.AX_Zakaznik1.ViewZkratka = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.grd)
        Me.Panel2.Controls.Add(Me.IxlezaCaption1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 224)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1022, 424)
        Me.Panel2.TabIndex = 2
        '
        'grd
        '
        Me.grd.AddButtonText = "Nová položka"
        Me.grd.ApprovingAutoCheck = False
        Me.grd.ApprovingFieldDocument = ""
        Me.grd.ApprovingFieldIndicator = ""
        Me.grd.ApprovingVisibleFields = CType(resources.GetObject("grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.grd.AutoTranslate = True
        Me.grd.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.grd, "PopupMenuTool1")
        Me.grd.DefaultPageSize = 10000
        Me.grd.DisplayLayout.Override.CellPadding = 1
        Me.grd.DisplayLayout.Override.CellSpacing = 0
        Me.grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.HoldSelection = True
        Me.grd.iAdapter1 = Nothing
        Me.grd.iAdapter2 = Nothing
        Me.grd.iChildColumn = ""
        Me.grd.iDataSet = Nothing
        Me.grd.iParentColumn = ""
        Me.grd.iQryLevel1 = ""
        Me.grd.iQryLevel2 = ""
        Me.grd.IsSuspended = False
        Me.grd.Location = New System.Drawing.Point(0, 48)
        Me.grd.Name = "grd"
        Me.grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo2.ColumnForCount = "ID"
        PagingInfo2.ColumnSortOver = "Kod_Zbozi"
        PagingInfo2.CurrentPageIndex = 1
        PagingInfo2.PageSize = 10000
        PagingInfo2.Rows = 0
        Me.grd.Pager = PagingInfo2
        Me.grd.PagerEnabled = False
        Me.grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.BorderColor
        Me.grd.RowIndicatorCondition_Black = -1
        Me.grd.RowIndicatorCondition_Blue = -1
        Me.grd.RowIndicatorCondition_BlueDark = -1
        Me.grd.RowIndicatorCondition_BlueLight = -1
        Me.grd.RowIndicatorCondition_Gray = -1
        Me.grd.RowIndicatorCondition_GrayDark = -1
        Me.grd.RowIndicatorCondition_GrayLight = -1
        Me.grd.RowIndicatorCondition_Green = -1
        Me.grd.RowIndicatorCondition_GreenLight = -1
        Me.grd.RowIndicatorCondition_Red = -1
        Me.grd.RowIndicatorCondition_RedCrimson = -1
        Me.grd.RowIndicatorCondition_RedDark = -1
        Me.grd.RowIndicatorCondition_RedLight = -1
        Me.grd.RowIndicatorCondition_White = -1
        Me.grd.RowIndicatorCondition_Yelow = -1
        Me.grd.RowIndicatorCondition_YelowDark = -1
        Me.grd.RowIndicatorCondition_YelowLight = -1
        Me.grd.RowIndicatorEnabled = False
        Me.grd.RowIndicatorFieldData = ""
        Me.grd.SetDataReadOnly = True
        Me.grd.Size = New System.Drawing.Size(1022, 376)
        Me.grd.StyleSetName = "gridstyle1"
        Me.grd.TabIndex = 1
        Me.grd.Text = "IxleZaGrid1"
        Me.grd.ViewAddButton = False
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.AutoTranslate = True
        Me.IxlezaCaption1.Caption = "Telefonní hovory"
        Me.IxlezaCaption1.DateFrom = New Date(2014, 1, 18, 14, 43, 40, 775)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2014, 1, 18, 14, 43, 40, 775)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.ZacinaBezWilcards
        Me.IxlezaCaption1.Description = "Záznamy telefonních hovorů"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = Nothing
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(1022, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.[True]
        Me.IxlezaCaption1.TabIndex = 0
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.TOP5000
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = True
        Me.IxlezaCaption1.ViewDateCheck = True
        Me.IxlezaCaption1.ViewFormControlButtons = False
        Me.IxlezaCaption1.ViewGridLayout = True
        Me.IxlezaCaption1.ViewImage = False
        Me.IxlezaCaption1.ViewRefreshButton = True
        Me.IxlezaCaption1.ViewSearch = True
        Me.IxlezaCaption1.ViewSearchOptions = True
        Me.IxlezaCaption1.ViewTopSelect = True
        '
        '_SeznamZákazník_Toolbars_Dock_Area_Left
        '
        Me._SeznamZákazník_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SeznamZákazník_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._SeznamZákazník_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._SeznamZákazník_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SeznamZákazník_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._SeznamZákazník_Toolbars_Dock_Area_Left.Name = "_SeznamZákazník_Toolbars_Dock_Area_Left"
        Me._SeznamZákazník_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 648)
        Me._SeznamZákazník_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool17, ButtonTool18, ButtonTool20})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndTextOnRight
        Appearance2.Image = Global.ixleza.callrecords.My.Resources.Resources.Creative_player_128_green
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool10.SharedPropsInternal.Caption = "Přehrát"
        Appearance3.Image = Global.ixleza.callrecords.My.Resources.Resources.Export
        ButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool11.SharedPropsInternal.Caption = "Export"
        PopupMenuTool3.SharedPropsInternal.Caption = "PopupMenuTool1"
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4})
        Appearance16.Image = Global.ixleza.callrecords.My.Resources.Resources.icon_attach_16
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        ButtonTool7.SharedPropsInternal.Caption = "Odeslat emailem"
        Appearance17.Image = Global.ixleza.callrecords.My.Resources.Resources.RefreshB_32
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        ButtonTool8.SharedPropsInternal.Caption = "Aktualizovat"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10, ButtonTool11, PopupMenuTool3, ButtonTool7, ButtonTool8})
        '
        '_SeznamZákazník_Toolbars_Dock_Area_Right
        '
        Me._SeznamZákazník_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SeznamZákazník_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._SeznamZákazník_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._SeznamZákazník_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SeznamZákazník_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1022, 0)
        Me._SeznamZákazník_Toolbars_Dock_Area_Right.Name = "_SeznamZákazník_Toolbars_Dock_Area_Right"
        Me._SeznamZákazník_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 648)
        Me._SeznamZákazník_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_SeznamZákazník_Toolbars_Dock_Area_Top
        '
        Me._SeznamZákazník_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SeznamZákazník_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._SeznamZákazník_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._SeznamZákazník_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SeznamZákazník_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._SeznamZákazník_Toolbars_Dock_Area_Top.Name = "_SeznamZákazník_Toolbars_Dock_Area_Top"
        Me._SeznamZákazník_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1022, 0)
        Me._SeznamZákazník_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_SeznamZákazník_Toolbars_Dock_Area_Bottom
        '
        Me._SeznamZákazník_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SeznamZákazník_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._SeznamZákazník_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._SeznamZákazník_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SeznamZákazník_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 648)
        Me._SeznamZákazník_Toolbars_Dock_Area_Bottom.Name = "_SeznamZákazník_Toolbars_Dock_Area_Bottom"
        Me._SeznamZákazník_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1022, 28)
        Me._SeznamZákazník_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'SeznamZákazník
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me._SeznamZákazník_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._SeznamZákazník_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._SeznamZákazník_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._SeznamZákazník_Toolbars_Dock_Area_Top)
        Me.Name = "SeznamZákazník"
        Me.Size = New System.Drawing.Size(1022, 676)
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _SeznamZákazník_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _SeznamZákazník_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _SeznamZákazník_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _SeznamZákazník_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents grd As Core.IxleZaGrid
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption

End Class
