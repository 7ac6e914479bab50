<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Synaptic_Smlouvy
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Synaptic_Smlouvy))
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DIC", 537358517)
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DR", 537358518)
        Dim UltraGridBand36 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn171 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn176 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Iko_Prilohy")
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn177 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Iko_Zamek")
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn178 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Strana1")
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn179 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Strana2")
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn180 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn181 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PlatnostOd")
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn182 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PlatnostDo")
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn183 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Podepsal1")
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn184 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Podepsal2")
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn185 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Typ")
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn186 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cislo")
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn187 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CisloInterni", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn188 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Poznamka")
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn189 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IkoInfo")
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn190 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Castka")
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn191 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CastkaTyp")
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PagingInfo31 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Dim DockAreaPane3 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom, New System.Guid("340e98ad-9bf7-46a1-a776-43125aea1fa7"))
        Dim DockableControlPane10 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("db949f9a-f3fc-480b-9926-142b0e76a74a"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("340e98ad-9bf7-46a1-a776-43125aea1fa7"), 0)
        Dim UltraToolbar8 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool11 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnNastroje")
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Predkontace")
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EditFull")
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_Uhrady")
        Dim PopupControlContainerTool4 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Prilohy")
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EditFull")
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Storno")
        Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Predkontace")
        Me.Files_Attached1 = New Core.FilesView
        Me.ContractGrid = New Core.IxleZaGrid
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.AxGridInfo1 = New Core.AXGridInfo
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Synaptic_SmlouvyUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._Synaptic_SmlouvyUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._Synaptic_SmlouvyUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._Synaptic_SmlouvyUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._Synaptic_SmlouvyAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.IxlezaCaption1 = New Core.IxlezaCaption
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        CType(Me.ContractGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.WindowDockingArea2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Files_Attached1
        '
        Me.Files_Attached1.AllowDrop = True
        Me.Files_Attached1.IDDokument = -1
        Me.Files_Attached1.IDTypDokumentu = CType(-1, Core.IO.Files.Enums.AttachDocType)
        Me.Files_Attached1.Location = New System.Drawing.Point(1, 17)
        Me.Files_Attached1.Name = "Files_Attached1"
        Me.Files_Attached1.Size = New System.Drawing.Size(940, 109)
        Me.Files_Attached1.TabIndex = 275
        '
        'ContractGrid
        '
        Me.ContractGrid.AddButtonText = "Nová položka"
        Me.ContractGrid.ApprovingAutoCheck = False
        Me.ContractGrid.ApprovingFieldDocument = ""
        Me.ContractGrid.ApprovingFieldIndicator = ""
        Me.ContractGrid.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.ContractGrid.AutoTranslate = True
        Me.ContractGrid.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.ContractGrid, "mnPopUp")
        Me.ContractGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.ContractGrid.DefaultPageSize = 10000
        Appearance33.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Appearance34.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ContractGrid.DisplayLayout.Appearances.Add(Appearance33)
        Me.ContractGrid.DisplayLayout.Appearances.Add(Appearance34)
        UltraGridBand36.ColHeaderLines = 2
        Appearance100.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance100.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance100.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn171.Header.Appearance = Appearance100
        UltraGridColumn171.Header.VisiblePosition = 0
        UltraGridColumn171.Hidden = True
        Appearance101.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance101.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance101.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn176.Header.Appearance = Appearance101
        UltraGridColumn176.Header.VisiblePosition = 1
        UltraGridColumn176.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn176.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn176.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(13, 0)
        UltraGridColumn176.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn176.RowLayoutColumnInfo.SpanY = 2
        Appearance102.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance102.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance102.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn177.Header.Appearance = Appearance102
        UltraGridColumn177.Header.VisiblePosition = 2
        UltraGridColumn177.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn177.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn177.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(14, 0)
        UltraGridColumn177.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn177.RowLayoutColumnInfo.SpanY = 2
        Appearance103.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance103.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance103.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn178.Header.Appearance = Appearance103
        UltraGridColumn178.Header.VisiblePosition = 3
        UltraGridColumn178.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn178.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn178.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(203, 0)
        UltraGridColumn178.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn178.RowLayoutColumnInfo.SpanY = 2
        Appearance104.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance104.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance104.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn179.Header.Appearance = Appearance104
        UltraGridColumn179.Header.VisiblePosition = 4
        UltraGridColumn179.RowLayoutColumnInfo.OriginX = 10
        UltraGridColumn179.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn179.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(277, 0)
        UltraGridColumn179.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn179.RowLayoutColumnInfo.SpanY = 2
        Appearance105.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance105.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance105.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn180.Header.Appearance = Appearance105
        UltraGridColumn180.Header.VisiblePosition = 5
        UltraGridColumn180.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn180.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn180.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(59, 0)
        UltraGridColumn180.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn180.RowLayoutColumnInfo.SpanY = 2
        Appearance106.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance106.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance106.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn181.Header.Appearance = Appearance106
        UltraGridColumn181.Header.VisiblePosition = 6
        UltraGridColumn181.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn181.RowLayoutColumnInfo.OriginY = 4
        UltraGridColumn181.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(59, 0)
        UltraGridColumn181.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn181.RowLayoutColumnInfo.SpanY = 2
        Appearance107.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance107.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance107.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn182.Header.Appearance = Appearance107
        UltraGridColumn182.Header.VisiblePosition = 7
        UltraGridColumn182.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn182.RowLayoutColumnInfo.OriginY = 6
        UltraGridColumn182.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(59, 0)
        UltraGridColumn182.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn182.RowLayoutColumnInfo.SpanY = 2
        Appearance108.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance108.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance108.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn183.Header.Appearance = Appearance108
        UltraGridColumn183.Header.VisiblePosition = 8
        UltraGridColumn183.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn183.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn183.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(203, 0)
        UltraGridColumn183.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn183.RowLayoutColumnInfo.SpanY = 2
        Appearance109.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance109.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance109.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn184.Header.Appearance = Appearance109
        UltraGridColumn184.Header.VisiblePosition = 9
        UltraGridColumn184.RowLayoutColumnInfo.OriginX = 10
        UltraGridColumn184.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn184.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(277, 0)
        UltraGridColumn184.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn184.RowLayoutColumnInfo.SpanY = 2
        Appearance110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance110.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance110.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn185.Header.Appearance = Appearance110
        UltraGridColumn185.Header.VisiblePosition = 10
        UltraGridColumn185.RowLayoutColumnInfo.OriginX = 6
        UltraGridColumn185.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn185.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(88, 0)
        UltraGridColumn185.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn185.RowLayoutColumnInfo.SpanY = 2
        Appearance111.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance111.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance111.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn186.Header.Appearance = Appearance111
        UltraGridColumn186.Header.VisiblePosition = 11
        UltraGridColumn186.RowLayoutColumnInfo.OriginX = 6
        UltraGridColumn186.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn186.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(88, 0)
        UltraGridColumn186.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn186.RowLayoutColumnInfo.SpanY = 2
        Appearance112.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance112.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance112.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn187.Header.Appearance = Appearance112
        UltraGridColumn187.Header.VisiblePosition = 12
        UltraGridColumn187.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn187.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn187.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(98, 0)
        UltraGridColumn187.RowLayoutColumnInfo.SpanX = 6
        UltraGridColumn187.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn188.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        Appearance113.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance113.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance113.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn188.Header.Appearance = Appearance113
        UltraGridColumn188.Header.VisiblePosition = 13
        UltraGridColumn188.RowLayoutColumnInfo.OriginX = 6
        UltraGridColumn188.RowLayoutColumnInfo.OriginY = 4
        UltraGridColumn188.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(468, 0)
        UltraGridColumn188.RowLayoutColumnInfo.SpanX = 6
        UltraGridColumn188.RowLayoutColumnInfo.SpanY = 4
        Appearance114.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance114.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance114.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn189.Header.Appearance = Appearance114
        UltraGridColumn189.Header.VisiblePosition = 14
        UltraGridColumn189.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn189.RowLayoutColumnInfo.OriginY = 4
        UltraGridColumn189.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(27, 0)
        UltraGridColumn189.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn189.RowLayoutColumnInfo.SpanY = 4
        UltraGridColumn190.Format = "# ### ##0.00,- Kč"
        Appearance115.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance115.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance115.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn190.Header.Appearance = Appearance115
        UltraGridColumn190.Header.VisiblePosition = 15
        UltraGridColumn190.RowLayoutColumnInfo.OriginX = 12
        UltraGridColumn190.RowLayoutColumnInfo.OriginY = 6
        UltraGridColumn190.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(97, 0)
        UltraGridColumn190.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn190.RowLayoutColumnInfo.SpanY = 2
        Appearance116.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance116.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance116.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn191.Header.Appearance = Appearance116
        UltraGridColumn191.Header.VisiblePosition = 16
        UltraGridColumn191.RowLayoutColumnInfo.OriginX = 12
        UltraGridColumn191.RowLayoutColumnInfo.OriginY = 4
        UltraGridColumn191.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(110, 0)
        UltraGridColumn191.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn191.RowLayoutColumnInfo.SpanY = 2
        UltraGridBand36.Columns.AddRange(New Object() {UltraGridColumn171, UltraGridColumn176, UltraGridColumn177, UltraGridColumn178, UltraGridColumn179, UltraGridColumn180, UltraGridColumn181, UltraGridColumn182, UltraGridColumn183, UltraGridColumn184, UltraGridColumn185, UltraGridColumn186, UltraGridColumn187, UltraGridColumn188, UltraGridColumn189, UltraGridColumn190, UltraGridColumn191})
        UltraGridBand36.IndentationGroupByRow = 25
        UltraGridBand36.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.ContractGrid.DisplayLayout.BandsSerializer.Add(UltraGridBand36)
        Me.ContractGrid.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.ContractGrid.DisplayLayout.MaxColScrollRegions = 1
        Me.ContractGrid.DisplayLayout.MaxRowScrollRegions = 1
        Me.ContractGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ContractGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.ContractGrid.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.ContractGrid.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.ContractGrid.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.Horizontal
        Me.ContractGrid.DisplayLayout.Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
        Me.ContractGrid.DisplayLayout.Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None
        Me.ContractGrid.DisplayLayout.Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ContractGrid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ContractGrid.DisplayLayout.Override.FilterComparisonStyle = CType(1, Infragistics.Win.UltraWinGrid.FilterComparisonStyle)
        Me.ContractGrid.DisplayLayout.Override.FilterComparisonType = Infragistics.Win.UltraWinGrid.FilterComparisonType.CaseSensitive
        Me.ContractGrid.DisplayLayout.Override.FilterEvaluationTrigger = Infragistics.Win.UltraWinGrid.FilterEvaluationTrigger.OnCellValueChange
        Me.ContractGrid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.ContractGrid.DisplayLayout.Override.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button
        Me.ContractGrid.DisplayLayout.Override.GroupBySummaryDisplayStyle = Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle.SummaryCells
        Appearance117.ForeColor = System.Drawing.Color.White
        Appearance117.TextHAlignAsString = "Right"
        Me.ContractGrid.DisplayLayout.Override.GroupBySummaryValueAppearance = Appearance117
        Me.ContractGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.ContractGrid.DisplayLayout.Override.NullText = ""
        Me.ContractGrid.DisplayLayout.Override.RowFilterAction = Infragistics.Win.UltraWinGrid.RowFilterAction.HideFilteredOutRows
        Me.ContractGrid.DisplayLayout.Override.RowFilterMode = Infragistics.Win.UltraWinGrid.RowFilterMode.AllRowsInBand
        Me.ContractGrid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ContractGrid.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Me.ContractGrid.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.ContractGrid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.ContractGrid.DisplayLayout.UseFixedHeaders = True
        Me.ContractGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContractGrid.HoldSelection = True
        Me.ContractGrid.iAdapter1 = Nothing
        Me.ContractGrid.iAdapter2 = Nothing
        Me.ContractGrid.iChildColumn = ""
        Me.ContractGrid.iDataSet = Nothing
        Me.ContractGrid.iParentColumn = ""
        Me.ContractGrid.iQryLevel1 = ""
        Me.ContractGrid.iQryLevel2 = ""
        Me.ContractGrid.IsSuspended = False
        Me.ContractGrid.Location = New System.Drawing.Point(0, 0)
        Me.ContractGrid.Name = "Grd"
        Me.ContractGrid.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo31.ColumnForCount = "ID"
        PagingInfo31.ColumnSortOver = "Kod_Zbozi"
        PagingInfo31.CurrentPageIndex = 1
        PagingInfo31.PageSize = 10000
        PagingInfo31.Rows = 0
        Me.ContractGrid.Pager = PagingInfo31
        Me.ContractGrid.PagerEnabled = False
        Me.ContractGrid.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.OnlyGrid
        Me.ContractGrid.RowIndicatorCondition_Black = -1
        Me.ContractGrid.RowIndicatorCondition_Blue = -1
        Me.ContractGrid.RowIndicatorCondition_BlueDark = -1
        Me.ContractGrid.RowIndicatorCondition_BlueLight = -1
        Me.ContractGrid.RowIndicatorCondition_Gray = -1
        Me.ContractGrid.RowIndicatorCondition_GrayDark = -1
        Me.ContractGrid.RowIndicatorCondition_GrayLight = -1
        Me.ContractGrid.RowIndicatorCondition_Green = -1
        Me.ContractGrid.RowIndicatorCondition_GreenLight = -1
        Me.ContractGrid.RowIndicatorCondition_Red = -1
        Me.ContractGrid.RowIndicatorCondition_RedCrimson = -1
        Me.ContractGrid.RowIndicatorCondition_RedDark = -1
        Me.ContractGrid.RowIndicatorCondition_RedLight = -1
        Me.ContractGrid.RowIndicatorCondition_White = -1
        Me.ContractGrid.RowIndicatorCondition_Yelow = -1
        Me.ContractGrid.RowIndicatorCondition_YelowDark = -1
        Me.ContractGrid.RowIndicatorCondition_YelowLight = -1
        Me.ContractGrid.RowIndicatorEnabled = False
        Me.ContractGrid.RowIndicatorFieldData = ""
        Me.ContractGrid.SetDataReadOnly = True
        Me.ContractGrid.Size = New System.Drawing.Size(944, 267)
        Me.ContractGrid.StyleSetName = "gridstyle1"
        Me.ContractGrid.TabIndex = 253
        Me.ContractGrid.ViewAddButton = False
        '
        'UltraDockManager1
        '
        Me.UltraDockManager1.DefaultGroupSettings.TabLocation = Infragistics.Win.UltraWinDock.Location.Top
        Me.UltraDockManager1.DefaultGroupSettings.TabStyle = Infragistics.Win.UltraWinTabs.TabStyle.VisualStudio2005
        Me.UltraDockManager1.DefaultPaneSettings.PaddingBottom = 1
        Me.UltraDockManager1.DefaultPaneSettings.PaddingLeft = 1
        Me.UltraDockManager1.DefaultPaneSettings.PaddingRight = 1
        Me.UltraDockManager1.DefaultPaneSettings.PaddingTop = 1
        DockableControlPane10.Control = Me.Files_Attached1
        DockableControlPane10.OriginalControlBounds = New System.Drawing.Rectangle(653, 102, 194, 202)
        DockableControlPane10.Size = New System.Drawing.Size(100, 100)
        DockableControlPane10.Text = "Files_Attached1"
        DockAreaPane3.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane10})
        DockAreaPane3.Size = New System.Drawing.Size(944, 129)
        Me.UltraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane3})
        Me.UltraDockManager1.HostControl = Me
        Me.UltraDockManager1.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
        Me.UltraDockManager1.ShowMenuButton = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraDockManager1.SplitterBarWidth = 3
        Me.UltraDockManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar8.DockedColumn = 0
        UltraToolbar8.DockedRow = 0
        ButtonTool33.InstanceProps.IsFirstInGroup = True
        ButtonTool37.InstanceProps.IsFirstInGroup = True
        UltraToolbar8.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool30, ButtonTool33, ButtonTool36, ButtonTool37, PopupMenuTool8})
        UltraToolbar8.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        UltraToolbar8.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar8})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.NoGlyph
        Appearance92.Image = Global.IxleZa.Smlouvy.My.Resources.Resources.Edit
        ButtonTool38.SharedPropsInternal.AppearancesSmall.Appearance = Appearance92
        ButtonTool38.SharedPropsInternal.Caption = "Otevřít"
        ButtonTool38.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F6
        ButtonTool38.SharedPropsInternal.Tag = "<LS:174#>"
        Appearance97.Image = Global.IxleZa.Smlouvy.My.Resources.Resources.Export
        ButtonTool39.SharedPropsInternal.AppearancesSmall.Appearance = Appearance97
        ButtonTool39.SharedPropsInternal.Caption = "Export"
        ButtonTool39.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        ButtonTool39.SharedPropsInternal.Tag = "<LS:175#>"
        Appearance98.Image = Global.IxleZa.Smlouvy.My.Resources.Resources._New
        ButtonTool40.SharedPropsInternal.AppearancesSmall.Appearance = Appearance98
        ButtonTool40.SharedPropsInternal.Caption = "Nová"
        ButtonTool40.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F5
        ButtonTool40.SharedPropsInternal.Tag = "<LS:176#>"
        Appearance99.Image = Global.IxleZa.Smlouvy.My.Resources.Resources.Delete
        ButtonTool41.SharedPropsInternal.AppearancesSmall.Appearance = Appearance99
        ButtonTool41.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool41.SharedPropsInternal.Tag = "<LS:177#>"
        PopupMenuTool10.SharedPropsInternal.Caption = "mnPopUp"
        PopupMenuTool10.SharedPropsInternal.Visible = False
        ButtonTool34.InstanceProps.IsFirstInGroup = True
        ButtonTool32.InstanceProps.IsFirstInGroup = True
        ButtonTool31.InstanceProps.IsFirstInGroup = True
        PopupMenuTool10.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool42, ButtonTool34, ButtonTool35, ButtonTool32, ButtonTool31})
        Appearance96.Image = Global.IxleZa.Smlouvy.My.Resources.Resources.RefreshB_16
        ButtonTool43.SharedPropsInternal.AppearancesSmall.Appearance = Appearance96
        ButtonTool43.SharedPropsInternal.Caption = "Aktualizovat seznam"
        ButtonTool43.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        ButtonTool43.SharedPropsInternal.Tag = "<LS:178#>"
        PopupMenuTool11.SharedPropsInternal.Caption = "Nástroje"
        PopupMenuTool11.SharedPropsInternal.Tag = "<LS:179#>"
        ButtonTool44.InstanceProps.IsFirstInGroup = True
        PopupMenuTool11.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool47, ButtonTool44, ButtonTool45})
        ButtonTool46.SharedPropsInternal.Caption = "Úhrady dokladu"
        ButtonTool46.SharedPropsInternal.Tag = "<LS:180#>"
        PopupControlContainerTool4.AllowTearaway = True
        PopupControlContainerTool4.SharedPropsInternal.Caption = "Přílohy"
        PopupControlContainerTool4.SharedPropsInternal.Tag = "<LS:181#>"
        ButtonTool48.SharedPropsInternal.Caption = "Otevřít pro úplnou editaci"
        ButtonTool48.SharedPropsInternal.Tag = "<LS:182#>"
        ButtonTool49.SharedPropsInternal.Caption = "Stornovat"
        ButtonTool49.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F8
        ButtonTool49.SharedPropsInternal.Tag = "<LS:183#>"
        ButtonTool50.SharedPropsInternal.Caption = "Předkontace"
        ButtonTool50.SharedPropsInternal.Tag = "<LS:184#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool38, ButtonTool39, ButtonTool40, ButtonTool41, PopupMenuTool10, ButtonTool43, PopupMenuTool11, ButtonTool46, PopupControlContainerTool4, ButtonTool48, ButtonTool49, ButtonTool50})
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel1_Fill_Panel)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(944, 342)
        Me.Panel1.TabIndex = 308
        '
        'Panel1_Fill_Panel
        '
        '
        'Panel1_Fill_Panel.ClientArea
        '
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.ContractGrid)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo1)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 53)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(944, 289)
        Me.Panel1_Fill_Panel.TabIndex = 0
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.ContractGrid
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 267)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(944, 22)
        Me.AxGridInfo1.TabIndex = 256
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 53)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 289)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(944, 53)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 289)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 342)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(944, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(944, 53)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_SmlouvyUnpinnedTabAreaLeft
        '
        Me._Synaptic_SmlouvyUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._Synaptic_SmlouvyUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_SmlouvyUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_SmlouvyUnpinnedTabAreaLeft.Name = "_Synaptic_SmlouvyUnpinnedTabAreaLeft"
        Me._Synaptic_SmlouvyUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._Synaptic_SmlouvyUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 522)
        Me._Synaptic_SmlouvyUnpinnedTabAreaLeft.TabIndex = 276
        '
        '_Synaptic_SmlouvyUnpinnedTabAreaRight
        '
        Me._Synaptic_SmlouvyUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._Synaptic_SmlouvyUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_SmlouvyUnpinnedTabAreaRight.Location = New System.Drawing.Point(944, 0)
        Me._Synaptic_SmlouvyUnpinnedTabAreaRight.Name = "_Synaptic_SmlouvyUnpinnedTabAreaRight"
        Me._Synaptic_SmlouvyUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._Synaptic_SmlouvyUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 522)
        Me._Synaptic_SmlouvyUnpinnedTabAreaRight.TabIndex = 277
        '
        '_Synaptic_SmlouvyUnpinnedTabAreaTop
        '
        Me._Synaptic_SmlouvyUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._Synaptic_SmlouvyUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_SmlouvyUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_SmlouvyUnpinnedTabAreaTop.Name = "_Synaptic_SmlouvyUnpinnedTabAreaTop"
        Me._Synaptic_SmlouvyUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._Synaptic_SmlouvyUnpinnedTabAreaTop.Size = New System.Drawing.Size(944, 0)
        Me._Synaptic_SmlouvyUnpinnedTabAreaTop.TabIndex = 278
        '
        '_Synaptic_SmlouvyUnpinnedTabAreaBottom
        '
        Me._Synaptic_SmlouvyUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._Synaptic_SmlouvyUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_SmlouvyUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 522)
        Me._Synaptic_SmlouvyUnpinnedTabAreaBottom.Name = "_Synaptic_SmlouvyUnpinnedTabAreaBottom"
        Me._Synaptic_SmlouvyUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._Synaptic_SmlouvyUnpinnedTabAreaBottom.Size = New System.Drawing.Size(944, 0)
        Me._Synaptic_SmlouvyUnpinnedTabAreaBottom.TabIndex = 279
        '
        '_Synaptic_SmlouvyAutoHideControl
        '
        Me._Synaptic_SmlouvyAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_SmlouvyAutoHideControl.Location = New System.Drawing.Point(0, 329)
        Me._Synaptic_SmlouvyAutoHideControl.Name = "_Synaptic_SmlouvyAutoHideControl"
        Me._Synaptic_SmlouvyAutoHideControl.Owner = Me.UltraDockManager1
        Me._Synaptic_SmlouvyAutoHideControl.Size = New System.Drawing.Size(944, 144)
        Me._Synaptic_SmlouvyAutoHideControl.TabIndex = 280
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.AutoTranslate = True
        Me.IxlezaCaption1.Caption = "Smlouvy"
        Me.IxlezaCaption1.DateFrom = New Date(2013, 3, 20, 16, 39, 51, 238)
        Me.IxlezaCaption1.DateFromChecked = True
        Me.IxlezaCaption1.DateTo = New Date(2014, 3, 20, 16, 39, 51, 238)
        Me.IxlezaCaption1.DateToChecked = True
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.Contains
        Me.IxlezaCaption1.Description = "Evidence smluv"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = Global.IxleZa.Smlouvy.My.Resources.Resources.Document_Suggestions
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(944, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.CurrentYear
        Me.IxlezaCaption1.TabIndex = 303
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.P5000
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = True
        Me.IxlezaCaption1.ViewDateCheck = True
        Me.IxlezaCaption1.ViewFormControlButtons = True
        Me.IxlezaCaption1.ViewGridLayout = True
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = True
        Me.IxlezaCaption1.ViewSearchOptions = True
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Files_Attached1)
        Me.DockableWindow1.Location = New System.Drawing.Point(1, 4)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.UltraDockManager1
        Me.DockableWindow1.Size = New System.Drawing.Size(942, 127)
        Me.DockableWindow1.TabIndex = 311
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WindowDockingArea2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WindowDockingArea2.Location = New System.Drawing.Point(0, 390)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.UltraDockManager1
        Me.WindowDockingArea2.Size = New System.Drawing.Size(944, 132)
        Me.WindowDockingArea2.TabIndex = 310
        '
        'Synaptic_Smlouvy
        '
        Me.Controls.Add(Me._Synaptic_SmlouvyAutoHideControl)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me._Synaptic_SmlouvyUnpinnedTabAreaTop)
        Me.Controls.Add(Me._Synaptic_SmlouvyUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._Synaptic_SmlouvyUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._Synaptic_SmlouvyUnpinnedTabAreaRight)
        Me.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Name = "Synaptic_Smlouvy"
        Me.Size = New System.Drawing.Size(944, 522)
        CType(Me.ContractGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents ContractGrid As Core.IxleZaGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Files_Attached1 As Core.FilesView
    Friend WithEvents _Synaptic_SmlouvyUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_SmlouvyUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_SmlouvyUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_SmlouvyUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_SmlouvyAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption

End Class
