<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUniPartsCatalog
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUniPartsCatalog))
        Dim MainColumn0 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DIC", 1077704344)
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DR", 1077704345)
        Dim Band2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim Column11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim CustomColumn0 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Column12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cislo")
        Dim CustomColumn1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim CustomColumn2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Column13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nazev")
        Dim CustomColumn3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim CustomColumn4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Column14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Popis")
        Dim CustomColumn5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Column15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Obrazek")
        Dim CustomColumn6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim CustomColumn7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Column16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PC")
        Dim CustomColumn8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Column17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOC")
        Dim CustomColumn9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Column18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PC_DPH")
        Dim CustomColumn10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Column19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOC_DPH")
        Dim CustomColumn11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Column20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sklad1")
        Dim CustomColumn12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Column21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sklad2")
        Dim CustomColumn13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Column22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sklad3")
        Dim CustomColumn14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Column23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Znacka")
        Dim CustomColumn15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim CustomColumn16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Column24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kosik")
        Dim CustomColumn17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Column25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mena1")
        Dim CustomColumn18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Column26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mena2")
        Dim CustomColumn19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Pager2 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim UltraDataColumn1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ID")
        Dim UltraDataColumn2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Cislo")
        Dim UltraDataColumn3 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Nazev")
        Dim UltraDataColumn4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Popis")
        Dim UltraDataColumn5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Obrazek")
        Dim UltraDataColumn6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("PC")
        Dim UltraDataColumn7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MOC")
        Dim UltraDataColumn8 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("PC_DPH")
        Dim UltraDataColumn9 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MOC_DPH")
        Dim UltraDataColumn10 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Sklad1")
        Dim UltraDataColumn11 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Sklad2")
        Dim UltraDataColumn12 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Sklad3")
        Dim UltraDataColumn13 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Znacka")
        Dim UltraDataColumn14 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Kosik")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim Tool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Options")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("PC", "")
        Dim Tool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim Tool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Tool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Hledat")
        Dim Tool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Tool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Options")
        Dim Tool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("PC", "")
        Dim UltraDataColumn15 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ID")
        Dim UltraDataColumn16 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Cislo")
        Dim UltraDataColumn17 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Nazev")
        Dim UltraDataColumn18 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Popis")
        Dim UltraDataColumn19 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Obrazek")
        Dim UltraDataColumn20 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("PC")
        Dim UltraDataColumn21 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MOC")
        Dim UltraDataColumn22 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("PC_DPH")
        Dim UltraDataColumn23 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MOC_DPH")
        Dim UltraDataColumn24 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Sklad1")
        Dim UltraDataColumn25 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Sklad2")
        Dim UltraDataColumn26 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Sklad3")
        Dim UltraDataColumn27 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ID")
        Dim UltraDataColumn28 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Cislo")
        Dim UltraDataColumn29 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Nazev")
        Dim UltraDataColumn30 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Popis")
        Dim UltraDataColumn31 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Obrazek")
        Dim UltraDataColumn32 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("PC")
        Dim UltraDataColumn33 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MOC")
        Dim UltraDataColumn34 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("PC_DPH")
        Dim UltraDataColumn35 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MOC_DPH")
        Dim UltraDataColumn36 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Sklad1")
        Dim UltraDataColumn37 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Sklad2")
        Dim UltraDataColumn38 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Sklad3")
        Dim UltraDataColumn39 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Znacka")
        Dim UltraDataColumn40 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Kosik")
        Dim UltraDataColumn41 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ID")
        Dim UltraDataColumn42 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Cislo")
        Dim UltraDataColumn43 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Nazev")
        Dim UltraDataColumn44 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Popis")
        Dim UltraDataColumn45 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Obrazek")
        Dim UltraDataColumn46 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("PC")
        Dim UltraDataColumn47 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MOC")
        Dim UltraDataColumn48 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("PC_DPH")
        Dim UltraDataColumn49 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MOC_DPH")
        Dim UltraDataColumn50 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Sklad1")
        Dim UltraDataColumn51 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Sklad2")
        Dim UltraDataColumn52 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Sklad3")
        Dim UltraDataColumn53 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Znacka")
        Dim UltraDataColumn54 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Kosik")
        Dim UltraDataColumn55 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Mena1")
        Dim UltraDataColumn56 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Mena2")
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter()
        Me.pnItems = New System.Windows.Forms.Panel()
        Me.IxleZaGrid1 = New Core.IxleZaGrid()
        Me.UltraDataSource3 = New Infragistics.Win.UltraWinDataSource.UltraDataSource()
        Me._pnItems_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IToolbar1 = New Ixleza.Controls.IToolbar()
        Me._pnItems_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnItems_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnItems_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource()
        Me.UltraDataSource2 = New Infragistics.Win.UltraWinDataSource.UltraDataSource()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.CtlEshopStructure1 = New IxleZa.Produkty.ctlEshopStructure()
        Me.UltraDataSource4 = New Infragistics.Win.UltraWinDataSource.UltraDataSource()
        Me.pnItems.SuspendLayout()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraSplitter1
        '
        Me.UltraSplitter1.Location = New System.Drawing.Point(349, 42)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 0
        Me.UltraSplitter1.Size = New System.Drawing.Size(6, 528)
        Me.UltraSplitter1.TabIndex = 2
        '
        'pnItems
        '
        Me.pnItems.Controls.Add(Me.IxleZaGrid1)
        Me.pnItems.Controls.Add(Me._pnItems_Toolbars_Dock_Area_Left)
        Me.pnItems.Controls.Add(Me._pnItems_Toolbars_Dock_Area_Right)
        Me.pnItems.Controls.Add(Me._pnItems_Toolbars_Dock_Area_Bottom)
        Me.pnItems.Controls.Add(Me._pnItems_Toolbars_Dock_Area_Top)
        Me.pnItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnItems.Location = New System.Drawing.Point(355, 42)
        Me.pnItems.Name = "pnItems"
        Me.pnItems.Size = New System.Drawing.Size(738, 528)
        Me.pnItems.TabIndex = 3
        '
        'IxleZaGrid1
        '
        Me.IxleZaGrid1.AddButtonText = "Nová položka"
        Me.IxleZaGrid1.ApprovingAutoCheck = False
        Me.IxleZaGrid1.ApprovingFieldDocument = ""
        Me.IxleZaGrid1.ApprovingFieldIndicator = ""
        Me.IxleZaGrid1.ApprovingVisibleFields = CType(resources.GetObject("IxleZaGrid1.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.IxleZaGrid1.AutoTranslate = True
        Me.IxleZaGrid1.CommandTimeout = 600000
        Me.IxleZaGrid1.DataSource = Me.UltraDataSource4
        Me.IxleZaGrid1.DefaultPageSize = 10000
        MainColumn0.BackColor = System.Drawing.Color.Silver
        Me.IxleZaGrid1.DisplayLayout.Appearance = MainColumn0
        Appearance17.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance18.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance18.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance17)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance18)
        Band2.ColHeaderLines = 2
        CustomColumn0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CustomColumn0.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        CustomColumn0.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Column11.Header.Appearance = CustomColumn0
        Column11.Header.VisiblePosition = 0
        Column11.Hidden = True
        CustomColumn1.FontData.BoldAsString = "True"
        CustomColumn1.FontData.SizeInPoints = 10.0!
        Column12.CellAppearance = CustomColumn1
        CustomColumn2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CustomColumn2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        CustomColumn2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Column12.Header.Appearance = CustomColumn2
        Column12.Header.VisiblePosition = 1
        Column12.RowLayoutColumnInfo.AllowCellSizing = CType(1, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        Column12.RowLayoutColumnInfo.AllowLabelSizing = CType(1, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        Column12.RowLayoutColumnInfo.OriginX = 1
        Column12.RowLayoutColumnInfo.OriginY = 0
        Column12.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(125, 0)
        Column12.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(125, 0)
        Column12.RowLayoutColumnInfo.SpanX = 1
        Column12.RowLayoutColumnInfo.SpanY = 1
        CustomColumn3.TextVAlignAsString = "Middle"
        Column13.CellAppearance = CustomColumn3
        CustomColumn4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CustomColumn4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        CustomColumn4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Column13.Header.Appearance = CustomColumn4
        Column13.Header.VisiblePosition = 2
        Column13.RowLayoutColumnInfo.OriginX = 4
        Column13.RowLayoutColumnInfo.OriginY = 0
        Column13.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(370, 0)
        Column13.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(330, 0)
        Column13.RowLayoutColumnInfo.SpanX = 6
        Column13.RowLayoutColumnInfo.SpanY = 1
        Column14.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        CustomColumn5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CustomColumn5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        CustomColumn5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Column14.Header.Appearance = CustomColumn5
        Column14.Header.VisiblePosition = 3
        Column14.RowLayoutColumnInfo.OriginX = 1
        Column14.RowLayoutColumnInfo.OriginY = 3
        Column14.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(0, 120)
        Column14.RowLayoutColumnInfo.SpanX = 4
        Column14.RowLayoutColumnInfo.SpanY = 6
        CustomColumn6.BackColor = System.Drawing.Color.White
        Column15.CellAppearance = CustomColumn6
        CustomColumn7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CustomColumn7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        CustomColumn7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Column15.Header.Appearance = CustomColumn7
        Column15.Header.VisiblePosition = 4
        Column15.RowLayoutColumnInfo.OriginX = 0
        Column15.RowLayoutColumnInfo.OriginY = 0
        Column15.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(140, 140)
        Column15.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(140, 0)
        Column15.RowLayoutColumnInfo.SpanX = 1
        Column15.RowLayoutColumnInfo.SpanY = 9
        CustomColumn8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CustomColumn8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        CustomColumn8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Column16.Header.Appearance = CustomColumn8
        Column16.Header.VisiblePosition = 5
        Column16.RowLayoutColumnInfo.OriginX = 6
        Column16.RowLayoutColumnInfo.OriginY = 3
        Column16.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(80, 60)
        Column16.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(80, 30)
        Column16.RowLayoutColumnInfo.SpanX = 1
        Column16.RowLayoutColumnInfo.SpanY = 3
        CustomColumn9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CustomColumn9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        CustomColumn9.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Column17.Header.Appearance = CustomColumn9
        Column17.Header.VisiblePosition = 6
        Column17.RowLayoutColumnInfo.OriginX = 7
        Column17.RowLayoutColumnInfo.OriginY = 3
        Column17.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(80, 60)
        Column17.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(80, 30)
        Column17.RowLayoutColumnInfo.SpanX = 1
        Column17.RowLayoutColumnInfo.SpanY = 3
        CustomColumn10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CustomColumn10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        CustomColumn10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Column18.Header.Appearance = CustomColumn10
        Column18.Header.VisiblePosition = 7
        Column18.RowLayoutColumnInfo.OriginX = 6
        Column18.RowLayoutColumnInfo.OriginY = 6
        Column18.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(80, 60)
        Column18.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(80, 30)
        Column18.RowLayoutColumnInfo.SpanX = 1
        Column18.RowLayoutColumnInfo.SpanY = 3
        CustomColumn11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CustomColumn11.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        CustomColumn11.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Column19.Header.Appearance = CustomColumn11
        Column19.Header.VisiblePosition = 8
        Column19.RowLayoutColumnInfo.OriginX = 7
        Column19.RowLayoutColumnInfo.OriginY = 6
        Column19.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(80, 60)
        Column19.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(80, 30)
        Column19.RowLayoutColumnInfo.SpanX = 1
        Column19.RowLayoutColumnInfo.SpanY = 3
        CustomColumn12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CustomColumn12.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        CustomColumn12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Column20.Header.Appearance = CustomColumn12
        Column20.Header.VisiblePosition = 9
        Column20.RowLayoutColumnInfo.OriginX = 5
        Column20.RowLayoutColumnInfo.OriginY = 3
        Column20.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(80, 40)
        Column20.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(80, 20)
        Column20.RowLayoutColumnInfo.SpanX = 1
        Column20.RowLayoutColumnInfo.SpanY = 2
        CustomColumn13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CustomColumn13.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        CustomColumn13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Column21.Header.Appearance = CustomColumn13
        Column21.Header.VisiblePosition = 10
        Column21.RowLayoutColumnInfo.OriginX = 5
        Column21.RowLayoutColumnInfo.OriginY = 5
        Column21.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(80, 40)
        Column21.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(80, 20)
        Column21.RowLayoutColumnInfo.SpanX = 1
        Column21.RowLayoutColumnInfo.SpanY = 2
        CustomColumn14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CustomColumn14.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        CustomColumn14.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Column22.Header.Appearance = CustomColumn14
        Column22.Header.VisiblePosition = 11
        Column22.RowLayoutColumnInfo.OriginX = 5
        Column22.RowLayoutColumnInfo.OriginY = 7
        Column22.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(80, 40)
        Column22.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(80, 20)
        Column22.RowLayoutColumnInfo.SpanX = 1
        Column22.RowLayoutColumnInfo.SpanY = 2
        CustomColumn15.FontData.BoldAsString = "True"
        CustomColumn15.FontData.SizeInPoints = 10.0!
        Column23.CellAppearance = CustomColumn15
        CustomColumn16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CustomColumn16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        CustomColumn16.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Column23.Header.Appearance = CustomColumn16
        Column23.Header.VisiblePosition = 12
        Column23.RowLayoutColumnInfo.OriginX = 3
        Column23.RowLayoutColumnInfo.OriginY = 0
        Column23.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(140, 0)
        Column23.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(140, 0)
        Column23.RowLayoutColumnInfo.SpanX = 1
        Column23.RowLayoutColumnInfo.SpanY = 1
        CustomColumn17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CustomColumn17.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        CustomColumn17.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Column24.Header.Appearance = CustomColumn17
        Column24.Header.VisiblePosition = 13
        Column24.RowLayoutColumnInfo.OriginX = 9
        Column24.RowLayoutColumnInfo.OriginY = 2
        Column24.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(40, 120)
        Column24.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(40, 60)
        Column24.RowLayoutColumnInfo.SpanX = 1
        Column24.RowLayoutColumnInfo.SpanY = 7
        CustomColumn18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CustomColumn18.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        CustomColumn18.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Column25.Header.Appearance = CustomColumn18
        Column25.Header.VisiblePosition = 14
        Column25.RowLayoutColumnInfo.OriginX = 8
        Column25.RowLayoutColumnInfo.OriginY = 3
        Column25.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(50, 60)
        Column25.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(50, 30)
        Column25.RowLayoutColumnInfo.SpanX = 1
        Column25.RowLayoutColumnInfo.SpanY = 3
        CustomColumn19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CustomColumn19.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        CustomColumn19.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Column26.Header.Appearance = CustomColumn19
        Column26.Header.VisiblePosition = 15
        Column26.RowLayoutColumnInfo.OriginX = 8
        Column26.RowLayoutColumnInfo.OriginY = 6
        Column26.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(50, 60)
        Column26.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(50, 30)
        Column26.RowLayoutColumnInfo.SpanX = 1
        Column26.RowLayoutColumnInfo.SpanY = 3
        Band2.Columns.AddRange(New Object() {Column11, Column12, Column13, Column14, Column15, Column16, Column17, Column18, Column19, Column20, Column21, Column22, Column23, Column24, Column25, Column26})
        Band2.IndentationGroupByRow = 25
        Band2.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.GroupLayout
        Me.IxleZaGrid1.DisplayLayout.BandsSerializer.Add(Band2)
        Me.IxleZaGrid1.DisplayLayout.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.IxleZaGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance64.BorderColor = System.Drawing.Color.Transparent
        Me.IxleZaGrid1.DisplayLayout.EmptyRowSettings.CellAppearance = Appearance64
        Appearance16.BackColor = System.Drawing.Color.White
        Appearance16.BorderColor = System.Drawing.Color.White
        Me.IxleZaGrid1.DisplayLayout.EmptyRowSettings.EmptyAreaAppearance = Appearance16
        Me.IxleZaGrid1.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.IxleZaGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.IxleZaGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Me.IxleZaGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.IxleZaGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.IxleZaGrid1.DisplayLayout.Override.AllowRowLayoutCellSizing = CType(1, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        Me.IxleZaGrid1.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = CType(1, Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing)
        Me.IxleZaGrid1.DisplayLayout.Override.AllowRowLayoutLabelSizing = CType(2, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleRow = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleSummaryFooter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleSummaryFooterCaption = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleSummaryValue = CType(2, Infragistics.Win.UIElementBorderStyle)
        Me.IxleZaGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.IxleZaGrid1.DisplayLayout.Override.CellPadding = 3
        Me.IxleZaGrid1.DisplayLayout.Override.CellSpacing = 0
        Me.IxleZaGrid1.DisplayLayout.Override.FilterComparisonStyle = CType(1, Infragistics.Win.UltraWinGrid.FilterComparisonStyle)
        Me.IxleZaGrid1.DisplayLayout.Override.FilterComparisonType = Infragistics.Win.UltraWinGrid.FilterComparisonType.CaseInsensitive
        Me.IxleZaGrid1.DisplayLayout.Override.FilterEvaluationTrigger = CType(1, Infragistics.Win.UltraWinGrid.FilterEvaluationTrigger)
        Me.IxleZaGrid1.DisplayLayout.Override.FilterOperatorDefaultValue = CType(15, Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue)
        Me.IxleZaGrid1.DisplayLayout.Override.FixedHeaderIndicator = CType(1, Infragistics.Win.UltraWinGrid.FixedHeaderIndicator)
        Me.IxleZaGrid1.DisplayLayout.Override.GroupBySummaryDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle)
        Appearance36.ForeColor = System.Drawing.Color.White
        Appearance36.TextHAlignAsString = "Right"
        Me.IxleZaGrid1.DisplayLayout.Override.GroupBySummaryValueAppearance = Appearance36
        Me.IxleZaGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.IxleZaGrid1.DisplayLayout.Override.NullText = ""
        Me.IxleZaGrid1.DisplayLayout.Override.RowFilterAction = CType(3, Infragistics.Win.UltraWinGrid.RowFilterAction)
        Me.IxleZaGrid1.DisplayLayout.Override.RowFilterMode = Infragistics.Win.UltraWinGrid.RowFilterMode.AllRowsInBand
        Me.IxleZaGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.IxleZaGrid1.DisplayLayout.Override.RowSizing = CType(4, Infragistics.Win.UltraWinGrid.RowSizing)
        Me.IxleZaGrid1.DisplayLayout.Override.RowSpacingAfter = 1
        Me.IxleZaGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Me.IxleZaGrid1.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.IxleZaGrid1.DisplayLayout.ScrollBounds = CType(0, Infragistics.Win.UltraWinGrid.ScrollBounds)
        Me.IxleZaGrid1.DisplayLayout.UseFixedHeaders = True
        Me.IxleZaGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IxleZaGrid1.HoldSelection = True
        Me.IxleZaGrid1.iAdapter1 = Nothing
        Me.IxleZaGrid1.iAdapter2 = Nothing
        Me.IxleZaGrid1.iChildColumn = ""
        Me.IxleZaGrid1.iDataSet = Nothing
        Me.IxleZaGrid1.iParentColumn = ""
        Me.IxleZaGrid1.iQryLevel1 = ""
        Me.IxleZaGrid1.iQryLevel2 = ""
        Me.IxleZaGrid1.IsSuspended = False
        Me.IxleZaGrid1.Location = New System.Drawing.Point(0, 25)
        Me.IxleZaGrid1.Name = "IxleZaGrid1"
        Me.IxleZaGrid1.NoItemsLabel = "Žádné položky ke zobrazení"
        Pager2.ColumnForCount = "ID"
        Pager2.ColumnSortOver = "Kod_Zbozi"
        Pager2.CurrentPageIndex = 1
        Pager2.PageSize = 10000
        Pager2.Rows = 0
        Me.IxleZaGrid1.Pager = Pager2
        Me.IxleZaGrid1.PagerEnabled = False
        Me.IxleZaGrid1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.[Default]
        Me.IxleZaGrid1.RowIndicatorCondition_Black = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Blue = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Gray = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Green = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GreenLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Red = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedCrimson = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_White = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Yelow = -1
        Me.IxleZaGrid1.RowIndicatorCondition_YelowDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_YelowLight = -1
        Me.IxleZaGrid1.RowIndicatorEnabled = False
        Me.IxleZaGrid1.RowIndicatorFieldData = ""
        Me.IxleZaGrid1.SetDataReadOnly = True
        Me.IxleZaGrid1.Size = New System.Drawing.Size(738, 503)
        Me.IxleZaGrid1.StyleSetName = "gridstyle1"
        Me.IxleZaGrid1.TabIndex = 0
        Me.IxleZaGrid1.Text = "IxleZaGrid1"
        Me.IxleZaGrid1.ViewAddButton = False
        '
        'UltraDataSource3
        '
        UltraDataColumn1.DataType = GetType(Integer)
        UltraDataColumn5.DataType = GetType(System.Drawing.Bitmap)
        Me.UltraDataSource3.Band.Columns.AddRange(New Object() {UltraDataColumn1, UltraDataColumn2, UltraDataColumn3, UltraDataColumn4, UltraDataColumn5, UltraDataColumn6, UltraDataColumn7, UltraDataColumn8, UltraDataColumn9, UltraDataColumn10, UltraDataColumn11, UltraDataColumn12, UltraDataColumn13, UltraDataColumn14})
        '
        '_pnItems_Toolbars_Dock_Area_Left
        '
        Me._pnItems_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnItems_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._pnItems_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnItems_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnItems_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._pnItems_Toolbars_Dock_Area_Left.Name = "_pnItems_Toolbars_Dock_Area_Left"
        Me._pnItems_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 503)
        Me._pnItems_Toolbars_Dock_Area_Left.ToolbarsManager = Me.IToolbar1
        '
        'IToolbar1
        '
        Me.IToolbar1.AutoTranslate = True
        Me.IToolbar1.DesignerFlags = 1
        Me.IToolbar1.DockWithinContainer = Me.pnItems
        Me.IToolbar1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        StateButtonTool1.Checked = True
        Tool5.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Tool4, ButtonTool2, LabelTool1, StateButtonTool1, Tool5})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.IToolbar1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.IToolbar1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.IToolbar1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.IToolbar1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.IToolbar1.ToolbarSettings.GrabHandleStyle = CType(1, Infragistics.Win.UltraWinToolbars.GrabHandleStyle)
        LabelTool2.SharedPropsInternal.DisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        LabelTool2.SharedPropsInternal.Spring = True
        Appearance46.Image = My.Resources.Refresh_16
        Tool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance46
        Tool6.SharedPropsInternal.Caption = "Aktualizovat"
        Tool6.SharedPropsInternal.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Tool1.SharedPropsInternal.Caption = "Hledat"
        Appearance47.Image = My.Resources.Save_Move_Up
        Tool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance47
        Tool8.SharedPropsInternal.Caption = "Export"
        Tool8.SharedPropsInternal.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Tool7.SharedPropsInternal.Caption = "Možnosti"
        Tool3.Checked = True
        Tool3.SharedPropsInternal.Caption = "PC"
        Tool3.SharedPropsInternal.DisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Me.IToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LabelTool2, Tool6, Tool1, Tool8, Tool7, Tool3})
        '
        '_pnItems_Toolbars_Dock_Area_Right
        '
        Me._pnItems_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnItems_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._pnItems_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnItems_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnItems_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(738, 25)
        Me._pnItems_Toolbars_Dock_Area_Right.Name = "_pnItems_Toolbars_Dock_Area_Right"
        Me._pnItems_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 503)
        Me._pnItems_Toolbars_Dock_Area_Right.ToolbarsManager = Me.IToolbar1
        '
        '_pnItems_Toolbars_Dock_Area_Bottom
        '
        Me._pnItems_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnItems_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._pnItems_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnItems_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnItems_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 528)
        Me._pnItems_Toolbars_Dock_Area_Bottom.Name = "_pnItems_Toolbars_Dock_Area_Bottom"
        Me._pnItems_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(738, 0)
        Me._pnItems_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.IToolbar1
        '
        '_pnItems_Toolbars_Dock_Area_Top
        '
        Me._pnItems_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnItems_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._pnItems_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnItems_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnItems_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnItems_Toolbars_Dock_Area_Top.Name = "_pnItems_Toolbars_Dock_Area_Top"
        Me._pnItems_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(738, 25)
        Me._pnItems_Toolbars_Dock_Area_Top.ToolbarsManager = Me.IToolbar1
        '
        'UltraDataSource1
        '
        UltraDataColumn15.DataType = GetType(Integer)
        UltraDataColumn19.DataType = GetType(System.Drawing.Bitmap)
        UltraDataColumn20.DefaultValue = "0"
        UltraDataColumn21.DefaultValue = "0"
        UltraDataColumn22.DefaultValue = "0"
        UltraDataColumn23.DefaultValue = "0"
        UltraDataColumn24.DefaultValue = "0"
        UltraDataColumn25.DefaultValue = "0"
        UltraDataColumn26.DefaultValue = "0"
        Me.UltraDataSource1.Band.Columns.AddRange(New Object() {UltraDataColumn15, UltraDataColumn16, UltraDataColumn17, UltraDataColumn18, UltraDataColumn19, UltraDataColumn20, UltraDataColumn21, UltraDataColumn22, UltraDataColumn23, UltraDataColumn24, UltraDataColumn25, UltraDataColumn26})
        '
        'UltraDataSource2
        '
        UltraDataColumn27.DataType = GetType(Integer)
        UltraDataColumn31.DataType = GetType(System.Drawing.Bitmap)
        Me.UltraDataSource2.Band.Columns.AddRange(New Object() {UltraDataColumn27, UltraDataColumn28, UltraDataColumn29, UltraDataColumn30, UltraDataColumn31, UltraDataColumn32, UltraDataColumn33, UltraDataColumn34, UltraDataColumn35, UltraDataColumn36, UltraDataColumn37, UltraDataColumn38, UltraDataColumn39, UltraDataColumn40})
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Katalog univerzálních dílů"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.promo_green
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1093, 42)
        Me.ICaptionEditForm1.TabIndex = 1
        '
        'CtlEshopStructure1
        '
        Me.CtlEshopStructure1.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlEshopStructure1.Location = New System.Drawing.Point(0, 42)
        Me.CtlEshopStructure1.Name = "CtlEshopStructure1"
        Me.CtlEshopStructure1.Size = New System.Drawing.Size(349, 528)
        Me.CtlEshopStructure1.TabIndex = 0
        Me.CtlEshopStructure1.ViewCheckboxes = False
        '
        'UltraDataSource4
        '
        UltraDataColumn41.DataType = GetType(Integer)
        UltraDataColumn45.DataType = GetType(System.Drawing.Bitmap)
        Me.UltraDataSource4.Band.Columns.AddRange(New Object() {UltraDataColumn41, UltraDataColumn42, UltraDataColumn43, UltraDataColumn44, UltraDataColumn45, UltraDataColumn46, UltraDataColumn47, UltraDataColumn48, UltraDataColumn49, UltraDataColumn50, UltraDataColumn51, UltraDataColumn52, UltraDataColumn53, UltraDataColumn54, UltraDataColumn55, UltraDataColumn56})
        '
        'frmUniPartsCatalog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1093, 570)
        Me.Controls.Add(Me.pnItems)
        Me.Controls.Add(Me.UltraSplitter1)
        Me.Controls.Add(Me.CtlEshopStructure1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.MainTabColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Name = "frmUniPartsCatalog"
        Me.Text = "Katalog univerzálních dílů"
        Me.pnItems.ResumeLayout(False)
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlEshopStructure1 As ctlEshopStructure
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents pnItems As System.Windows.Forms.Panel
    Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid
    Friend WithEvents UltraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents UltraDataSource2 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents UltraDataSource3 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents _pnItems_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents IToolbar1 As Ixleza.Controls.IToolbar
    Friend WithEvents _pnItems_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnItems_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnItems_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraDataSource4 As Infragistics.Win.UltraWinDataSource.UltraDataSource
End Class
