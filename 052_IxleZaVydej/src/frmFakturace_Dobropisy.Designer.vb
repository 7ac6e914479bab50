<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFakturace_Dobropisy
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeColumnSet1 As Infragistics.Win.UltraWinTree.UltraTreeColumnSet = New Infragistics.Win.UltraWinTree.UltraTreeColumnSet()
        Dim UltraTreeNodeColumn1 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn2 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn3 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn4 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn5 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn6 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn7 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn8 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn9 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn10 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeColumnSet2 As Infragistics.Win.UltraWinTree.UltraTreeColumnSet = New Infragistics.Win.UltraWinTree.UltraTreeColumnSet()
        Dim UltraTreeNodeColumn11 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn12 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn13 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeColumnSet3 As Infragistics.Win.UltraWinTree.UltraTreeColumnSet = New Infragistics.Win.UltraWinTree.UltraTreeColumnSet()
        Dim UltraTreeNodeColumn14 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn15 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn16 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn17 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn18 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn19 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn20 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode2 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode3 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode4 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode5 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SelectAll")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeselectAll")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Faktura")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paragon")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Faktura")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paragon")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SelectAll")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeselectAll")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFakturace_Dobropisy))
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.chkVydej = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabSharedControlsPage1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.treeFakturace = New Ixleza.Controls.ITreeView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkUpdatePrice = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.lblCelkemBezDPH = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.lblCelkemSDPH = New Ixleza.Controls.ILabel()
        Me.lblMena = New Ixleza.Controls.ILabel()
        Me.InfoLabel1 = New Core.InfoLabel()
        Me._Panel3_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Panel3_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel3_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel3_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.tbVydejky = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraToolbarsDockArea2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea3 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea4 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.btnDobropis = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CboSklad = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.IxlezaCaption1 = New Core.IxlezaCaption()
        CType(Me.chkVydej, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabSharedControlsPage1_Fill_Panel.ClientArea.SuspendLayout()
        Me.UltraTabSharedControlsPage1_Fill_Panel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.treeFakturace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.chkUpdatePrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbVydejky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbVydejky.SuspendLayout()
        Me.UltraTabSharedControlsPage1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.CboSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkVydej
        '
        Me.chkVydej.AutoTranslate = True
        Me.chkVydej.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkVydej.Location = New System.Drawing.Point(85, 24)
        Me.chkVydej.Name = "chkVydej"
        Me.chkVydej.Size = New System.Drawing.Size(21, 20)
        Me.chkVydej.TabIndex = 244
        Me.chkVydej.Visible = False
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraTabSharedControlsPage1_Fill_Panel)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(894, 462)
        '
        'UltraTabSharedControlsPage1_Fill_Panel
        '
        '
        'UltraTabSharedControlsPage1_Fill_Panel.ClientArea
        '
        Me.UltraTabSharedControlsPage1_Fill_Panel.ClientArea.Controls.Add(Me.Panel3)
        Me.UltraTabSharedControlsPage1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraTabSharedControlsPage1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabSharedControlsPage1_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabSharedControlsPage1_Fill_Panel.Name = "UltraTabSharedControlsPage1_Fill_Panel"
        Me.UltraTabSharedControlsPage1_Fill_Panel.Size = New System.Drawing.Size(894, 462)
        Me.UltraTabSharedControlsPage1_Fill_Panel.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.treeFakturace)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me.InfoLabel1)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Left)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Right)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Bottom)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Top)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(894, 462)
        Me.Panel3.TabIndex = 446
        '
        'treeFakturace
        '
        Me.treeFakturace.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.treeFakturace.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns
        Me.treeFakturace.ColumnSettings.AutoGenerateColumnSets = False
        Me.treeFakturace.ColumnSettings.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.treeFakturace.ColumnSettings.CellAppearance = Appearance1
        UltraTreeNodeColumn1.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Full
        UltraTreeNodeColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        UltraTreeNodeColumn1.CellAppearance = Appearance2
        UltraTreeNodeColumn1.DataType = GetType(Integer)
        UltraTreeNodeColumn1.EditorComponent = Me.chkVydej
        UltraTreeNodeColumn1.Key = "Vydat"
        UltraTreeNodeColumn1.Text = " "
        UltraTreeNodeColumn2.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn2.Key = "Kod_Produktu"
        UltraTreeNodeColumn2.Text = "Číslo produktu"
        UltraTreeNodeColumn3.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn3.Key = "kod_skupiny"
        UltraTreeNodeColumn3.Text = "Číslo skupiny"
        UltraTreeNodeColumn4.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn4.Key = "Vyrobce"
        UltraTreeNodeColumn4.Text = "Výrobce/zančka"
        UltraTreeNodeColumn5.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn5.Key = "Nazev"
        UltraTreeNodeColumn5.Text = "Název"
        UltraTreeNodeColumn6.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        Appearance3.TextHAlignAsString = "Right"
        UltraTreeNodeColumn6.CellAppearance = Appearance3
        UltraTreeNodeColumn6.Format = "#0.00"
        UltraTreeNodeColumn6.Key = "mnozstvi"
        UltraTreeNodeColumn6.Text = "Množství"
        UltraTreeNodeColumn7.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        Appearance4.TextHAlignAsString = "Right"
        UltraTreeNodeColumn7.CellAppearance = Appearance4
        UltraTreeNodeColumn7.Format = "# ### ##0.00"
        UltraTreeNodeColumn7.Key = "CenaMJ"
        UltraTreeNodeColumn7.Text = "Cena (MJ)"
        UltraTreeNodeColumn8.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        Appearance5.TextHAlignAsString = "Right"
        UltraTreeNodeColumn8.CellAppearance = Appearance5
        UltraTreeNodeColumn8.Format = "# ### ##0.00"
        UltraTreeNodeColumn8.Key = "CenaCelkem"
        UltraTreeNodeColumn8.Text = "Cena (celkem)"
        UltraTreeNodeColumn9.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        Appearance6.TextHAlignAsString = "Right"
        UltraTreeNodeColumn9.CellAppearance = Appearance6
        UltraTreeNodeColumn9.Format = "# ### ##0.00"
        UltraTreeNodeColumn9.Key = "CenaDobropis"
        UltraTreeNodeColumn9.Text = "Cena (dobropis)"
        UltraTreeNodeColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn10.DataType = GetType(Decimal)
        UltraTreeNodeColumn10.Key = "DPHSazba"
        UltraTreeNodeColumn10.Visible = False
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn1)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn2)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn3)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn4)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn5)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn6)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn7)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn8)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn9)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn10)
        UltraTreeColumnSet1.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        UltraTreeColumnSet1.Key = "Polozky"
        UltraTreeColumnSet1.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.Top
        UltraTreeColumnSet1.LabelStyle = Infragistics.Win.UltraWinTree.NodeLayoutLabelStyle.Separate
        UltraTreeNodeColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn11.DataType = GetType(Integer)
        UltraTreeNodeColumn11.Key = "ID_Odberatel"
        UltraTreeNodeColumn11.Visible = False
        UltraTreeNodeColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn12.DataType = GetType(Integer)
        UltraTreeNodeColumn12.Key = "ID_Prijemce"
        UltraTreeNodeColumn12.Visible = False
        UltraTreeNodeColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn13.DataType = GetType(String)
        UltraTreeNodeColumn13.Key = "Odberatel"
        UltraTreeNodeColumn13.Text = "Odběratel"
        UltraTreeColumnSet2.Columns.Add(UltraTreeNodeColumn11)
        UltraTreeColumnSet2.Columns.Add(UltraTreeNodeColumn12)
        UltraTreeColumnSet2.Columns.Add(UltraTreeNodeColumn13)
        UltraTreeColumnSet2.Key = "Odberatel"
        Me.treeFakturace.ColumnSettings.ColumnSets.Add(UltraTreeColumnSet1)
        Me.treeFakturace.ColumnSettings.ColumnSets.Add(UltraTreeColumnSet2)
        Me.treeFakturace.ColumnSettings.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.treeFakturace.ColumnSettings.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.Top
        Me.treeFakturace.ColumnSettings.LabelStyle = Infragistics.Win.UltraWinTree.NodeLayoutLabelStyle.Separate
        UltraTreeNodeColumn14.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Full
        UltraTreeNodeColumn14.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        UltraTreeNodeColumn14.CellAppearance = Appearance7
        UltraTreeNodeColumn14.DataType = GetType(Integer)
        UltraTreeNodeColumn14.EditorComponent = Me.chkVydej
        UltraTreeNodeColumn14.Key = "Vydat"
        UltraTreeNodeColumn14.Text = " "
        UltraTreeNodeColumn15.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn15.AutoSizeMode = Infragistics.Win.UltraWinTree.ColumnAutoSizeMode.SiblingNodesOnly
        UltraTreeNodeColumn15.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn15.Key = "cislo"
        UltraTreeNodeColumn15.LayoutInfo.AllowCellSizing = Infragistics.Win.UltraWinTree.LayoutSizing.Horizontal
        UltraTreeNodeColumn15.LayoutInfo.AllowLabelSizing = Infragistics.Win.UltraWinTree.LayoutSizing.Horizontal
        UltraTreeNodeColumn15.LayoutInfo.PreferredCellSize = New System.Drawing.Size(100, 0)
        UltraTreeNodeColumn15.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(100, 0)
        UltraTreeNodeColumn15.Text = "Číslo objednávky"
        UltraTreeNodeColumn16.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn16.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn16.Key = "objednavka"
        UltraTreeNodeColumn16.LayoutInfo.PreferredCellSize = New System.Drawing.Size(100, 0)
        UltraTreeNodeColumn16.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(100, 0)
        UltraTreeNodeColumn16.Text = "Objednávka/Exp."
        UltraTreeNodeColumn17.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn17.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn17.DataType = GetType(Date)
        UltraTreeNodeColumn17.Format = "dd.MM.yy HH:mm"
        UltraTreeNodeColumn17.Key = "datum"
        UltraTreeNodeColumn17.LayoutInfo.PreferredCellSize = New System.Drawing.Size(90, 0)
        UltraTreeNodeColumn17.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(90, 0)
        UltraTreeNodeColumn17.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn17.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn17.Text = "Datum výdeje"
        UltraTreeNodeColumn18.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn18.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn18.Key = "Prijemce"
        UltraTreeNodeColumn18.LayoutInfo.PreferredCellSize = New System.Drawing.Size(180, 0)
        UltraTreeNodeColumn18.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(180, 0)
        UltraTreeNodeColumn18.Text = "Příjemce"
        UltraTreeNodeColumn19.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn19.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn19.Key = "Poznamka"
        UltraTreeNodeColumn19.LayoutInfo.PreferredCellSize = New System.Drawing.Size(180, 0)
        UltraTreeNodeColumn19.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(180, 0)
        UltraTreeNodeColumn19.Text = "Poznámka"
        UltraTreeNodeColumn20.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn20.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn20.Key = "Vydal"
        UltraTreeNodeColumn20.LayoutInfo.PreferredCellSize = New System.Drawing.Size(110, 0)
        UltraTreeNodeColumn20.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(110, 0)
        UltraTreeNodeColumn20.Text = "Vydal"
        UltraTreeColumnSet3.Columns.Add(UltraTreeNodeColumn14)
        UltraTreeColumnSet3.Columns.Add(UltraTreeNodeColumn15)
        UltraTreeColumnSet3.Columns.Add(UltraTreeNodeColumn16)
        UltraTreeColumnSet3.Columns.Add(UltraTreeNodeColumn17)
        UltraTreeColumnSet3.Columns.Add(UltraTreeNodeColumn18)
        UltraTreeColumnSet3.Columns.Add(UltraTreeNodeColumn19)
        UltraTreeColumnSet3.Columns.Add(UltraTreeNodeColumn20)
        UltraTreeColumnSet3.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        UltraTreeColumnSet3.LabelStyle = Infragistics.Win.UltraWinTree.NodeLayoutLabelStyle.Separate
        Me.treeFakturace.ColumnSettings.RootColumnSet = UltraTreeColumnSet3
        Me.treeFakturace.DisplayStyle = Infragistics.Win.UltraWinTree.UltraTreeDisplayStyle.WindowsVista
        Me.treeFakturace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeFakturace.FullRowSelect = True
        Me.treeFakturace.HideExpansionIndicators = Infragistics.Win.UltraWinTree.HideExpansionIndicators.Never
        Me.treeFakturace.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.treeFakturace.Indent = 15
        Me.treeFakturace.Location = New System.Drawing.Point(0, 47)
        Me.treeFakturace.Name = "treeFakturace"
        Me.treeFakturace.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        Me.treeFakturace.NodeConnectorStyle = Infragistics.Win.UltraWinTree.NodeConnectorStyle.Solid
        UltraTreeNode1.Text = ""
        UltraTreeNode3.Text = ""
        UltraTreeNode4.Text = ""
        UltraTreeNode5.Text = ""
        UltraTreeNode2.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode3, UltraTreeNode4, UltraTreeNode5})
        UltraTreeNode2.Text = ""
        Me.treeFakturace.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode1, UltraTreeNode2})
        Override1.CellClickAction = Infragistics.Win.UltraWinTree.CellClickAction.ActivateCell
        Override1.LabelEdit = Infragistics.Win.DefaultableBoolean.[False]
        Override1.ReserveCheckBoxSpace = Infragistics.Win.DefaultableBoolean.[False]
        Override1.ReserveImageSpace = Infragistics.Win.DefaultableBoolean.[False]
        Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.[Single]
        Override1.ShowColumns = Infragistics.Win.DefaultableBoolean.[True]
        Override1.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnExpand
        Me.treeFakturace.Override = Override1
        Me.treeFakturace.ScrollBounds = Infragistics.Win.UltraWinTree.ScrollBounds.ScrollToLastItem
        Me.treeFakturace.Size = New System.Drawing.Size(894, 368)
        Me.treeFakturace.TabIndex = 435
        Me.treeFakturace.UpdateMode = Infragistics.Win.UltraWinTree.UpdateMode.OnCellChange
        Me.treeFakturace.UseAppStyling = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkUpdatePrice)
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.lblCelkemBezDPH)
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.lblCelkemSDPH)
        Me.Panel1.Controls.Add(Me.lblMena)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 415)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel1.Size = New System.Drawing.Size(894, 47)
        Me.Panel1.TabIndex = 445
        '
        'chkUpdatePrice
        '
        Me.chkUpdatePrice.AutoTranslate = True
        Me.chkUpdatePrice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkUpdatePrice.Location = New System.Drawing.Point(10, 10)
        Me.chkUpdatePrice.Name = "chkUpdatePrice"
        Me.chkUpdatePrice.Size = New System.Drawing.Size(287, 27)
        Me.chkUpdatePrice.TabIndex = 5
        Me.chkUpdatePrice.Text = "Aktualizovat ceny podle dobropisů dodavatelů"
        '
        'UltraLabel2
        '
        Appearance8.FontData.SizeInPoints = 10.0!
        Appearance8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance8
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel2.Location = New System.Drawing.Point(297, 10)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel2.Size = New System.Drawing.Size(129, 27)
        Me.UltraLabel2.TabIndex = 4
        Me.UltraLabel2.Text = "Celkem (bez PDH)"
        '
        'lblCelkemBezDPH
        '
        Appearance9.FontData.BoldAsString = "False"
        Appearance9.FontData.Name = "Calibri"
        Appearance9.FontData.SizeInPoints = 22.0!
        Appearance9.TextHAlignAsString = "Center"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblCelkemBezDPH.Appearance = Appearance9
        Me.lblCelkemBezDPH.AutoSize = True
        Me.lblCelkemBezDPH.AutoTranslate = True
        Me.lblCelkemBezDPH.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCelkemBezDPH.Location = New System.Drawing.Point(426, 10)
        Me.lblCelkemBezDPH.Name = "lblCelkemBezDPH"
        Me.lblCelkemBezDPH.Size = New System.Drawing.Size(154, 27)
        Me.lblCelkemBezDPH.TabIndex = 3
        Me.lblCelkemBezDPH.Text = "0 000 00.00"
        '
        'UltraLabel1
        '
        Appearance10.FontData.SizeInPoints = 10.0!
        Appearance10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance10
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel1.Location = New System.Drawing.Point(580, 10)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel1.Size = New System.Drawing.Size(114, 27)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.Text = "Celkem (s PDH)"
        '
        'lblCelkemSDPH
        '
        Appearance11.FontData.BoldAsString = "False"
        Appearance11.FontData.Name = "Calibri"
        Appearance11.FontData.SizeInPoints = 22.0!
        Appearance11.TextHAlignAsString = "Center"
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblCelkemSDPH.Appearance = Appearance11
        Me.lblCelkemSDPH.AutoSize = True
        Me.lblCelkemSDPH.AutoTranslate = True
        Me.lblCelkemSDPH.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCelkemSDPH.Location = New System.Drawing.Point(694, 10)
        Me.lblCelkemSDPH.Name = "lblCelkemSDPH"
        Me.lblCelkemSDPH.Size = New System.Drawing.Size(154, 27)
        Me.lblCelkemSDPH.TabIndex = 0
        Me.lblCelkemSDPH.Text = "0 000 00.00"
        '
        'lblMena
        '
        Appearance12.FontData.SizeInPoints = 14.0!
        Appearance12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance12
        Me.lblMena.AutoSize = True
        Me.lblMena.AutoTranslate = True
        Me.lblMena.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena.Location = New System.Drawing.Point(848, 10)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Padding = New System.Drawing.Size(5, 0)
        Me.lblMena.Size = New System.Drawing.Size(36, 27)
        Me.lblMena.TabIndex = 1
        Me.lblMena.Text = "---"
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.SystemOnly
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 25)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(894, 22)
        Me.InfoLabel1.TabIndex = 244
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        '_Panel3_Toolbars_Dock_Area_Left
        '
        Me._Panel3_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel3_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel3_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Panel3_Toolbars_Dock_Area_Left.Name = "_Panel3_Toolbars_Dock_Area_Left"
        Me._Panel3_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 437)
        Me._Panel3_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel3
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance13.Image = My.Resources.Resources._New
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        ButtonTool3.SharedPropsInternal.Caption = "Vytvořit fakturu"
        ButtonTool3.SharedPropsInternal.Tag = "<LS:111#>"
        Appearance14.Image = My.Resources.Resources._New
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        ButtonTool4.SharedPropsInternal.Caption = "Vytvořit paragon"
        ButtonTool4.SharedPropsInternal.Tag = "<LS:112#>"
        PopupMenuTool1.SharedPropsInternal.Caption = "mnPopUp"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6})
        Appearance15.Image = My.Resources.Resources.expand_16
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        ButtonTool7.SharedPropsInternal.Caption = "Všechny"
        Appearance16.Image = My.Resources.Resources.collapse_16
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        ButtonTool8.SharedPropsInternal.Caption = "Žádné"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4, PopupMenuTool1, ButtonTool7, ButtonTool8})
        '
        '_Panel3_Toolbars_Dock_Area_Right
        '
        Me._Panel3_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel3_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel3_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(894, 25)
        Me._Panel3_Toolbars_Dock_Area_Right.Name = "_Panel3_Toolbars_Dock_Area_Right"
        Me._Panel3_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 437)
        Me._Panel3_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel3_Toolbars_Dock_Area_Bottom
        '
        Me._Panel3_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel3_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel3_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 462)
        Me._Panel3_Toolbars_Dock_Area_Bottom.Name = "_Panel3_Toolbars_Dock_Area_Bottom"
        Me._Panel3_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(894, 0)
        Me._Panel3_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel3_Toolbars_Dock_Area_Top
        '
        Me._Panel3_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Panel3_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel3_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel3_Toolbars_Dock_Area_Top.Name = "_Panel3_Toolbars_Dock_Area_Top"
        Me._Panel3_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(894, 25)
        Me._Panel3_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'tbVydejky
        '
        Me.tbVydejky.AccessibleName = ""
        Appearance17.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance17.BackColor2 = System.Drawing.Color.White
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalWithGlassTop50
        Appearance17.BorderColor = System.Drawing.Color.DarkGray
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.FontData.Name = "Tahoma"
        Me.tbVydejky.ActiveTabAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Control
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.tbVydejky.Appearance = Appearance18
        Me.tbVydejky.AutoTranslate = True
        Appearance19.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance19.BorderColor = System.Drawing.Color.DarkGray
        Me.tbVydejky.ClientAreaAppearance = Appearance19
        Me.tbVydejky.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbVydejky.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbVydejky.Controls.Add(Me.UltraTabPageControl2)
        Me.tbVydejky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbVydejky.Location = New System.Drawing.Point(5, 5)
        Me.tbVydejky.Name = "tbVydejky"
        Me.tbVydejky.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.UltraTabSharedControlsPage1_Fill_Panel})
        Me.tbVydejky.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbVydejky.Size = New System.Drawing.Size(896, 497)
        Me.tbVydejky.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbVydejky.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbVydejky.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.HoverVibrant
        Appearance20.BackColor = System.Drawing.SystemColors.Control
        Me.tbVydejky.TabHeaderAreaAppearance = Appearance20
        Me.tbVydejky.TabIndex = 437
        Me.tbVydejky.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab1.TabPage = Me.UltraTabPageControl2
        UltraTab1.Text = "Výdejky/dodací listy"
        Me.tbVydejky.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.tbVydejky.UseAppStyling = False
        Me.tbVydejky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbVydejky.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.UltraTabSharedControlsPage1_Fill_Panel)
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(894, 462)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraToolbarsDockArea2)
        Me.Panel6.Controls.Add(Me.UltraToolbarsDockArea3)
        Me.Panel6.Controls.Add(Me.UltraToolbarsDockArea4)
        Me.Panel6.Controls.Add(Me.btnDobropis)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 555)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(906, 44)
        Me.Panel6.TabIndex = 436
        '
        'UltraToolbarsDockArea2
        '
        Me.UltraToolbarsDockArea2.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraToolbarsDockArea2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me.UltraToolbarsDockArea2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea2.Location = New System.Drawing.Point(0, 44)
        Me.UltraToolbarsDockArea2.Name = "UltraToolbarsDockArea2"
        Me.UltraToolbarsDockArea2.Size = New System.Drawing.Size(906, 0)
        Me.UltraToolbarsDockArea2.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsDockArea3
        '
        Me.UltraToolbarsDockArea3.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraToolbarsDockArea3.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me.UltraToolbarsDockArea3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea3.Location = New System.Drawing.Point(0, 1)
        Me.UltraToolbarsDockArea3.Name = "UltraToolbarsDockArea3"
        Me.UltraToolbarsDockArea3.Size = New System.Drawing.Size(0, 43)
        Me.UltraToolbarsDockArea3.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsDockArea4
        '
        Me.UltraToolbarsDockArea4.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraToolbarsDockArea4.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea4.Location = New System.Drawing.Point(906, 1)
        Me.UltraToolbarsDockArea4.Name = "UltraToolbarsDockArea4"
        Me.UltraToolbarsDockArea4.Size = New System.Drawing.Size(0, 43)
        Me.UltraToolbarsDockArea4.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'btnDobropis
        '
        Me.btnDobropis.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Appearance21.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance21.TextHAlignAsString = "Center"
        Appearance21.TextVAlignAsString = "Middle"
        Me.btnDobropis.Appearance = Appearance21
        Me.btnDobropis.AutoTranslate = True
        Me.btnDobropis.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.btnDobropis.Location = New System.Drawing.Point(684, 10)
        Me.btnDobropis.Name = "btnDobropis"
        Me.btnDobropis.Size = New System.Drawing.Size(134, 26)
        Me.btnDobropis.TabIndex = 349
        Me.btnDobropis.Tag = ""
        Me.btnDobropis.Text = "Vytvořit dobropisy"
        '
        'UltraLabel7
        '
        Appearance22.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance22.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance22
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(906, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(824, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 26)
        Me.BtnStorno.TabIndex = 23
        Me.BtnStorno.Tag = "<LS:15#>"
        Me.BtnStorno.Text = "Storno"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.tbVydejky)
        Me.Panel2.Controls.Add(Me.chkVydej)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(906, 507)
        Me.Panel2.TabIndex = 439
        '
        'CboSklad
        '
        Appearance23.BackColor = System.Drawing.Color.White
        Appearance23.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Appearance23.BackColorDisabled2 = System.Drawing.Color.White
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.CboSklad.Appearance = Appearance23
        Me.CboSklad.BackColor = System.Drawing.Color.White
        Me.CboSklad.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboSklad.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.CboSklad.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.CboSklad.DropDownButtonAlignment = Infragistics.Win.ButtonAlignment.Left
        Me.CboSklad.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboSklad.Location = New System.Drawing.Point(672, 55)
        Me.CboSklad.Name = "CboSklad"
        Me.CboSklad.Size = New System.Drawing.Size(199, 19)
        Me.CboSklad.TabIndex = 440
        Me.CboSklad.TabStop = False
        Me.CboSklad.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Appearance24.BackColor2 = System.Drawing.Color.Transparent
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance24
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(565, 55)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(101, 19)
        Me.UltraLabel3.TabIndex = 441
        Me.UltraLabel3.Text = "Sklad"
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.AutoTranslate = True
        Me.IxlezaCaption1.Caption = "Vytváření dobropisů"
        Me.IxlezaCaption1.DateFrom = New Date(2015, 5, 28, 15, 58, 9, 443)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2015, 5, 28, 15, 58, 9, 443)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.FindAny
        Me.IxlezaCaption1.Description = "Nástroj k vytvoření dobropisů"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.Resources.Document_Move_Up
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(906, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.ThisYear
        Me.IxlezaCaption1.TabIndex = 438
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.T5000
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = False
        Me.IxlezaCaption1.ViewDateCheck = False
        Me.IxlezaCaption1.ViewFormControlButtons = False
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = False
        Me.IxlezaCaption1.ViewSearchOptions = False
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'frmFakturace_Dobropisy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(906, 599)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.CboSklad)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.Name = "frmFakturace_Dobropisy"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vytváření dobropisů"
        CType(Me.chkVydej, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1_Fill_Panel.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.treeFakturace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.chkUpdatePrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbVydejky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbVydejky.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.CboSklad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbVydejky As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents chkVydej As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents treeFakturace As Ixleza.Controls.ITreeView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lblCelkemBezDPH As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents lblCelkemSDPH As Ixleza.Controls.ILabel
    Friend WithEvents lblMena As Ixleza.Controls.ILabel
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnDobropis As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents UltraToolbarsDockArea2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea3 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea4 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabSharedControlsPage1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Public WithEvents CboSklad As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents chkUpdatePrice As Ixleza.Controls.IStandardCheckBox
End Class
