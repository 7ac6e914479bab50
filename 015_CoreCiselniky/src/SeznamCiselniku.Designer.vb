<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SeznamCiselniku
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nazev")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Band 1")
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 1", 0)
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SkupinaID")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nazev")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ikona")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Popis")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SeznamCiselniku))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.AxFindBar1 = New AXFindBar()
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AxCiselnik1 = New AXCiselnik()
        Me.UltraToolbarsDockArea1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea3 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea4 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.MnuTree = New System.Windows.Forms.ContextMenu()
        Me.cm_Add = New System.Windows.Forms.MenuItem()
        Me.cm_Edit = New System.Windows.Forms.MenuItem()
        Me.cm_Delete = New System.Windows.Forms.MenuItem()
        Me.ImgFolders = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.ToolKarta = New System.Windows.Forms.ToolBar()
        Me.tb_Pridat_Kartu = New System.Windows.Forms.ToolBarButton()
        Me.tb_Zmenit_Kartu = New System.Windows.Forms.ToolBarButton()
        Me.tb_Odstranit_Kartu = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton()
        Me.tb_Nastaveni_Karty = New System.Windows.Forms.ToolBarButton()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.ImgSeznam = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TbcDodavatel = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.TbcDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbcDodavatel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Grd)
        Me.UltraTabPageControl4.Controls.Add(Me.AxFindBar1)
        Me.UltraTabPageControl4.Controls.Add(Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Left)
        Me.UltraTabPageControl4.Controls.Add(Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Right)
        Me.UltraTabPageControl4.Controls.Add(Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom)
        Me.UltraTabPageControl4.Controls.Add(Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Top)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(286, 421)
        '
        'Grd
        '
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3})
        UltraGridBand1.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        UltraGridBand1.UseRowLayout = True
        UltraGridColumn4.Header.VisiblePosition = 0
        UltraGridColumn4.Hidden = True
        UltraGridColumn4.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn4.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn4.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(31, 0)
        UltraGridColumn4.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn4.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn5.Header.VisiblePosition = 1
        UltraGridColumn5.Hidden = True
        UltraGridColumn5.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn5.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn5.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(33, 0)
        UltraGridColumn5.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn5.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn6.Header.VisiblePosition = 2
        UltraGridColumn6.RowLayoutColumnInfo.OriginX = 6
        UltraGridColumn6.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn6.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(180, 0)
        UltraGridColumn6.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn6.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn7.Header.VisiblePosition = 3
        UltraGridColumn7.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn7.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn7.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(37, 0)
        UltraGridColumn7.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn7.RowLayoutColumnInfo.SpanY = 4
        UltraGridColumn8.Header.VisiblePosition = 4
        UltraGridColumn8.RowLayoutColumnInfo.OriginX = 6
        UltraGridColumn8.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn8.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(180, 0)
        UltraGridColumn8.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn8.RowLayoutColumnInfo.SpanY = 2
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8})
        UltraGridBand2.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        UltraGridBand2.UseRowLayout = True
        Me.Grd.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grd.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.FilterDropDownButtonImageActive = CType(resources.GetObject("Grd.DisplayLayout.FilterDropDownButtonImageActive"), System.Drawing.Image)
        Me.Grd.DisplayLayout.InterBandSpacing = 10
        Me.Grd.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.Grd.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.Override.RowSelectorWidth = 12
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Me.Grd.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(1, 68, 208)
        Me.Grd.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Grd.Location = New System.Drawing.Point(0, 26)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(286, 395)
        Me.Grd.TabIndex = 249
        Me.Grd.Tag = ""
        Me.Grd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'AxFindBar1
        '
        Me.AxFindBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.AxFindBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxFindBar1.DockControl = Nothing
        Me.AxFindBar1.FilterDate = False
        Me.AxFindBar1.FilterDateCheckVisible = False
        Me.AxFindBar1.FilterDateFrom = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateTo = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateVisible = False
        Me.AxFindBar1.FilterValue = False
        Me.AxFindBar1.FilterValueFrom = 0.0R
        Me.AxFindBar1.FilterValueTo = 0.0R
        Me.AxFindBar1.FilterValueVisible = False
        Me.AxFindBar1.FindButtonCaption = "Hledat"
        Me.AxFindBar1.FindButtonVisible = True
        Me.AxFindBar1.FindedText = ""
        Me.AxFindBar1.FindVisible = True
        Me.AxFindBar1.Grid = Nothing
        Me.AxFindBar1.GridDesignerVisible = False
        Me.AxFindBar1.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
        Me.AxFindBar1.HiddenColumns = ""
        Me.AxFindBar1.Location = New System.Drawing.Point(0, 0)
        Me.AxFindBar1.Name = "AxFindBar1"
        Me.AxFindBar1.Size = New System.Drawing.Size(286, 26)
        Me.AxFindBar1.SwitchDateButtonVisible = False
        Me.AxFindBar1.TabIndex = 244
        Me.AxFindBar1.Tag = ""
        Me.AxFindBar1.TOPValue = AXFindBar.TopSelectEnum.Top5000
        Me.AxFindBar1.UCTCtvrtleti = 1
        Me.AxFindBar1.UCTCtvrtletiChecked = False
        Me.AxFindBar1.UCTCtvrtletiCheckVisible = False
        Me.AxFindBar1.UCTCtvrtletiVisible = False
        Me.AxFindBar1.UCTDatum = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.UCTDatumVisible = False
        Me.AxFindBar1.UCTMesic = 1
        Me.AxFindBar1.UCTMesicChecked = False
        Me.AxFindBar1.UCTMesicCheckVisible = False
        Me.AxFindBar1.UCTMesicVisible = False
        Me.AxFindBar1.UCTRok = 2007
        Me.AxFindBar1.UCTRokChecked = False
        Me.AxFindBar1.UCTRokCheckVisible = False
        Me.AxFindBar1.UCTRokVisible = False
        Me.AxFindBar1.ViewTOPSelect = False
        '
        '_DenikUcetnichOperaci_Toolbars_Dock_Area_Left
        '
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Left.Name = "_DenikUcetnichOperaci_Toolbars_Dock_Area_Left"
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 421)
        '
        '_DenikUcetnichOperaci_Toolbars_Dock_Area_Right
        '
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(286, 0)
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Right.Name = "_DenikUcetnichOperaci_Toolbars_Dock_Area_Right"
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 421)
        '
        '_DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom
        '
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 421)
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom.Name = "_DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom"
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(286, 0)
        '
        '_DenikUcetnichOperaci_Toolbars_Dock_Area_Top
        '
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Top.Name = "_DenikUcetnichOperaci_Toolbars_Dock_Area_Top"
        Me._DenikUcetnichOperaci_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(286, 0)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.AxCiselnik1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraToolbarsDockArea1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraToolbarsDockArea2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraToolbarsDockArea3)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraToolbarsDockArea4)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(448, 423)
        '
        'AxCiselnik1
        '
        Me.AxCiselnik1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxCiselnik1.Location = New System.Drawing.Point(0, 0)
        Me.AxCiselnik1.Name = "AxCiselnik1"
        Me.AxCiselnik1.Size = New System.Drawing.Size(448, 423)
        Me.AxCiselnik1.TabIndex = 4
        Me.AxCiselnik1.Tag = ""
        '
        'UltraToolbarsDockArea1
        '
        Me.UltraToolbarsDockArea1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea1.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me.UltraToolbarsDockArea1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea1.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea1.Name = "UltraToolbarsDockArea1"
        Me.UltraToolbarsDockArea1.Size = New System.Drawing.Size(0, 423)
        '
        'UltraToolbarsDockArea2
        '
        Me.UltraToolbarsDockArea2.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea2.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea2.Location = New System.Drawing.Point(448, 0)
        Me.UltraToolbarsDockArea2.Name = "UltraToolbarsDockArea2"
        Me.UltraToolbarsDockArea2.Size = New System.Drawing.Size(0, 423)
        '
        'UltraToolbarsDockArea3
        '
        Me.UltraToolbarsDockArea3.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea3.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea3.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me.UltraToolbarsDockArea3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea3.Location = New System.Drawing.Point(0, 423)
        Me.UltraToolbarsDockArea3.Name = "UltraToolbarsDockArea3"
        Me.UltraToolbarsDockArea3.Size = New System.Drawing.Size(448, 0)
        '
        'UltraToolbarsDockArea4
        '
        Me.UltraToolbarsDockArea4.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea4.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea4.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me.UltraToolbarsDockArea4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea4.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea4.Name = "UltraToolbarsDockArea4"
        Me.UltraToolbarsDockArea4.Size = New System.Drawing.Size(448, 0)
        '
        'MnuTree
        '
        Me.MnuTree.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cm_Add, Me.cm_Edit, Me.cm_Delete})
        '
        'cm_Add
        '
        Me.cm_Add.Index = 0
        Me.cm_Add.Text = "Nový číselník"
        '
        'cm_Edit
        '
        Me.cm_Edit.Index = 1
        Me.cm_Edit.Text = "Upravit číselník"
        '
        'cm_Delete
        '
        Me.cm_Delete.Index = 2
        Me.cm_Delete.Text = "Odstarnit číselník"
        '
        'ImgFolders
        '
        Me.ImgFolders.ImageStream = CType(resources.GetObject("ImgFolders.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgFolders.TransparentColor = System.Drawing.Color.Transparent
        Me.ImgFolders.Images.SetKeyName(0, "")
        Me.ImgFolders.Images.SetKeyName(1, "")
        Me.ImgFolders.Images.SetKeyName(2, "")
        Me.ImgFolders.Images.SetKeyName(3, "")
        Me.ImgFolders.Images.SetKeyName(4, "")
        Me.ImgFolders.Images.SetKeyName(5, "")
        Me.ImgFolders.Images.SetKeyName(6, "")
        Me.ImgFolders.Images.SetKeyName(7, "")
        Me.ImgFolders.Images.SetKeyName(8, "")
        Me.ImgFolders.Images.SetKeyName(9, "")
        Me.ImgFolders.Images.SetKeyName(10, "")
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.White
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(2, 26)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(466, 1)
        Me.Panel11.TabIndex = 26
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gray
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(2, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(466, 1)
        Me.Panel1.TabIndex = 24
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel15.Location = New System.Drawing.Point(2, 464)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(466, 1)
        Me.Panel15.TabIndex = 22
        '
        'ToolKarta
        '
        Me.ToolKarta.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolKarta.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tb_Pridat_Kartu, Me.tb_Zmenit_Kartu, Me.tb_Odstranit_Kartu, Me.ToolBarButton6, Me.tb_Nastaveni_Karty})
        Me.ToolKarta.DropDownArrows = True
        Me.ToolKarta.ImageList = Me.ImgFolders
        Me.ToolKarta.Location = New System.Drawing.Point(2, 0)
        Me.ToolKarta.Name = "ToolKarta"
        Me.ToolKarta.ShowToolTips = True
        Me.ToolKarta.Size = New System.Drawing.Size(466, 42)
        Me.ToolKarta.TabIndex = 16
        Me.ToolKarta.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'tb_Pridat_Kartu
        '
        Me.tb_Pridat_Kartu.ImageIndex = 6
        Me.tb_Pridat_Kartu.Name = "tb_Pridat_Kartu"
        Me.tb_Pridat_Kartu.Tag = "Add"
        Me.tb_Pridat_Kartu.Text = "Přidat"
        Me.tb_Pridat_Kartu.ToolTipText = "Open a Packet File"
        '
        'tb_Zmenit_Kartu
        '
        Me.tb_Zmenit_Kartu.ImageIndex = 3
        Me.tb_Zmenit_Kartu.Name = "tb_Zmenit_Kartu"
        Me.tb_Zmenit_Kartu.Tag = "Open"
        Me.tb_Zmenit_Kartu.Text = "&Otevřít"
        Me.tb_Zmenit_Kartu.ToolTipText = "Saves to a Packet File"
        '
        'tb_Odstranit_Kartu
        '
        Me.tb_Odstranit_Kartu.ImageIndex = 4
        Me.tb_Odstranit_Kartu.Name = "tb_Odstranit_Kartu"
        Me.tb_Odstranit_Kartu.Tag = "Delete"
        Me.tb_Odstranit_Kartu.Text = "Odstranit"
        '
        'ToolBarButton6
        '
        Me.ToolBarButton6.ImageIndex = 1
        Me.ToolBarButton6.Name = "ToolBarButton6"
        Me.ToolBarButton6.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tb_Nastaveni_Karty
        '
        Me.tb_Nastaveni_Karty.DropDownMenu = Me.MnuTree
        Me.tb_Nastaveni_Karty.ImageIndex = 1
        Me.tb_Nastaveni_Karty.Name = "tb_Nastaveni_Karty"
        Me.tb_Nastaveni_Karty.Tag = "Seting"
        Me.tb_Nastaveni_Karty.Text = "Nastavení"
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.White
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel13.Location = New System.Drawing.Point(1, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(1, 465)
        Me.Panel13.TabIndex = 20
        Me.Panel13.Visible = False
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1, 465)
        Me.Panel12.TabIndex = 19
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem4, Me.MenuItem5})
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 0
        Me.MenuItem4.Text = "Hromadně nastavit cenovou hladinu"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 1
        Me.MenuItem5.Text = "Hromadně nastavit něco"
        '
        'ImgSeznam
        '
        Me.ImgSeznam.ImageStream = CType(resources.GetObject("ImgSeznam.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgSeznam.TransparentColor = System.Drawing.Color.White
        Me.ImgSeznam.Images.SetKeyName(0, "")
        Me.ImgSeznam.Images.SetKeyName(1, "")
        Me.ImgSeznam.Images.SetKeyName(2, "")
        Me.ImgSeznam.Images.SetKeyName(3, "")
        Me.ImgSeznam.Images.SetKeyName(4, "")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        Me.ImageList1.Images.SetKeyName(7, "")
        Me.ImageList1.Images.SetKeyName(8, "")
        Me.ImageList1.Images.SetKeyName(9, "")
        Me.ImageList1.Images.SetKeyName(10, "")
        Me.ImageList1.Images.SetKeyName(11, "")
        Me.ImageList1.Images.SetKeyName(12, "")
        Me.ImageList1.Images.SetKeyName(13, "")
        '
        'TbcDodavatel
        '
        Me.TbcDodavatel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TbcDodavatel.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TbcDodavatel.Controls.Add(Me.UltraTabPageControl4)
        Me.TbcDodavatel.Location = New System.Drawing.Point(8, 8)
        Me.TbcDodavatel.Name = "TbcDodavatel"
        Me.TbcDodavatel.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TbcDodavatel.Size = New System.Drawing.Size(288, 442)
        Me.TbcDodavatel.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TbcDodavatel.TabIndex = 302
        UltraTab1.TabPage = Me.UltraTabPageControl4
        UltraTab1.Tag = "<LS:40#>"
        UltraTab1.Text = "Seznam číselníků"
        Me.TbcDodavatel.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.TbcDodavatel.Tag = ""
        Me.TbcDodavatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.TbcDodavatel.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(286, 421)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(448, 423)
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Location = New System.Drawing.Point(304, 6)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl1.Size = New System.Drawing.Size(450, 444)
        Me.UltraTabControl1.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 303
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Tag = "<LS:39#>"
        UltraTab2.Text = "Vybraný číselník"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2})
        Me.UltraTabControl1.Tag = ""
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl1.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'SeznamCiselniku
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(762, 457)
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Controls.Add(Me.TbcDodavatel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SeznamCiselniku"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "<LS:38#>"
        Me.Text = "Správce číselníků"
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.TbcDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbcDodavatel.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MnuTree As System.Windows.Forms.ContextMenu
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents tb_Pridat_Kartu As System.Windows.Forms.ToolBarButton
    Friend WithEvents tb_Zmenit_Kartu As System.Windows.Forms.ToolBarButton
    Friend WithEvents tb_Odstranit_Kartu As System.Windows.Forms.ToolBarButton
    Friend WithEvents tb_Nastaveni_Karty As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolKarta As System.Windows.Forms.ToolBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents ImgFolders As System.Windows.Forms.ImageList
    Friend WithEvents ImgSeznam As System.Windows.Forms.ImageList
    Friend WithEvents cm_Add As System.Windows.Forms.MenuItem
    Friend WithEvents cm_Edit As System.Windows.Forms.MenuItem
    Friend WithEvents cm_Delete As System.Windows.Forms.MenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TbcDodavatel As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents AxFindBar1 As AXFindBar
    Friend WithEvents _DenikUcetnichOperaci_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _DenikUcetnichOperaci_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _DenikUcetnichOperaci_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _DenikUcetnichOperaci_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraToolbarsDockArea1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea3 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea4 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents AxCiselnik1 As AXCiselnik
    Friend WithEvents UltraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
End Class
