Partial Class FrmFakturace
    Inherits Ixleza.Controls.IForm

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
        Dim UltraTreeNodeColumn10 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeColumnSet2 As Infragistics.Win.UltraWinTree.UltraTreeColumnSet = New Infragistics.Win.UltraWinTree.UltraTreeColumnSet()
        Dim UltraTreeNodeColumn11 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn12 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn13 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn14 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn15 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn16 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn17 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn18 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn19 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeNodeColumn20 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNode2 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode3 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode4 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode5 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SelectAll")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeselectAll")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Faktura")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paragon")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Faktura")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paragon")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SelectAll")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeselectAll")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("OtherOptions")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FakturaOther1")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ParagonOther1")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CreateMovement")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ParagonOther1")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FakturaOther1")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CreateMovement")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewItem1 As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem(True, New Infragistics.Win.UltraWinListView.UltraListViewSubItem() {New Infragistics.Win.UltraWinListView.UltraListViewSubItem(Nothing, Nothing), New Infragistics.Win.UltraWinListView.UltraListViewSubItem(Nothing, Nothing), New Infragistics.Win.UltraWinListView.UltraListViewSubItem(Nothing, Nothing), New Infragistics.Win.UltraWinListView.UltraListViewSubItem(Nothing, Nothing), New Infragistics.Win.UltraWinListView.UltraListViewSubItem(Nothing, Nothing), New Infragistics.Win.UltraWinListView.UltraListViewSubItem(Nothing, Nothing), New Infragistics.Win.UltraWinListView.UltraListViewSubItem(Nothing, Nothing), New Infragistics.Win.UltraWinListView.UltraListViewSubItem(Nothing, Nothing), New Infragistics.Win.UltraWinListView.UltraListViewSubItem(Nothing, Nothing), New Infragistics.Win.UltraWinListView.UltraListViewSubItem(Nothing, Nothing), New Infragistics.Win.UltraWinListView.UltraListViewSubItem(Nothing, Nothing), New Infragistics.Win.UltraWinListView.UltraListViewSubItem(Nothing, Nothing), Nothing}, Nothing)
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Kod_Skupiny")
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Vyrobce")
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Nazev")
        Dim UltraListViewSubItemColumn4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Mnozstvi")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn5 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("CenaMJ")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn6 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("CenaCelkem")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn7 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("DPH")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn8 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Vydejka")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn9 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Datum")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn10 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Vehicle")
        Dim UltraListViewSubItemColumn11 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("PuvodniDoklad")
        Dim UltraListViewSubItemColumn12 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Poznamka")
        Dim UltraListViewSubItemColumn13 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("IDPuvodniDoklad")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFakturace))
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.chkVydej = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.treeFakturace = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.pnNoItemsInfo = New System.Windows.Forms.Panel()
        Me.InfoLabel1 = New Core.InfoLabel()
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lstItems = New Ixleza.Controls.IListView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraLabel2988 = New Ixleza.Controls.ILabel()
        Me.lblCelkemBezDPH = New Ixleza.Controls.ILabel()
        Me.UltraLabel15589 = New Ixleza.Controls.ILabel()
        Me.lblCelkemSDPH = New Ixleza.Controls.ILabel()
        Me.lblMena = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.btnPridat = New Ixleza.Controls.IStandardButton()
        Me.FrmFakturace_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.tbVydejky = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblZakaznikPreferuje = New Ixleza.Controls.ILabel()
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner()
        Me.ChkVsechnySklady = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnNextOptions = New Ixleza.Controls.IStandardDropdownButton()
        Me.btnDobropis = New Ixleza.Controls.IStandardButton()
        Me.btnParagon = New Ixleza.Controls.IStandardButton()
        Me.btnFaktura = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        CType(Me.chkVydej, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.treeFakturace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.lstItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.FrmFakturace_Fill_Panel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.tbVydejky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbVydejky.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.ChkVsechnySklady, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkVydej
        '
        Me.chkVydej.AutoTranslate = True
        Me.chkVydej.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkVydej.Location = New System.Drawing.Point(294, 21)
        Me.chkVydej.Name = "chkVydej"
        Me.chkVydej.Size = New System.Drawing.Size(21, 20)
        Me.chkVydej.TabIndex = 244
        Me.chkVydej.Visible = False
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.chkVydej)
        Me.UltraTabPageControl2.Controls.Add(Me.treeFakturace)
        Me.UltraTabPageControl2.Controls.Add(Me.pnNoItemsInfo)
        Me.UltraTabPageControl2.Controls.Add(Me.InfoLabel1)
        Me.UltraTabPageControl2.Controls.Add(Me._UltraTabPageControl2_Toolbars_Dock_Area_Left)
        Me.UltraTabPageControl2.Controls.Add(Me._UltraTabPageControl2_Toolbars_Dock_Area_Right)
        Me.UltraTabPageControl2.Controls.Add(Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom)
        Me.UltraTabPageControl2.Controls.Add(Me._UltraTabPageControl2_Toolbars_Dock_Area_Top)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(1222, 410)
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
        UltraTreeNodeColumn2.Key = "kod_skupiny"
        UltraTreeNodeColumn2.Text = "Číslo skupiny"
        UltraTreeNodeColumn3.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn3.Key = "Kod_Produktu"
        UltraTreeNodeColumn3.Text = "Číslo produktu"
        UltraTreeNodeColumn4.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn4.Key = "Vyrobce"
        UltraTreeNodeColumn4.Text = "Výrobce/značka"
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
        UltraTreeNodeColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn9.DataType = GetType(Decimal)
        UltraTreeNodeColumn9.Key = "DPHSazba"
        UltraTreeNodeColumn9.Visible = False
        UltraTreeNodeColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn10.DataType = GetType(Decimal)
        UltraTreeNodeColumn10.Key = "IDPuvodniDoklad"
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
        UltraTreeColumnSet1.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.Bottom
        UltraTreeColumnSet1.LabelStyle = Infragistics.Win.UltraWinTree.NodeLayoutLabelStyle.Separate
        Me.treeFakturace.ColumnSettings.ColumnSets.Add(UltraTreeColumnSet1)
        Me.treeFakturace.ColumnSettings.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.treeFakturace.ColumnSettings.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.Bottom
        Me.treeFakturace.ColumnSettings.LabelStyle = Infragistics.Win.UltraWinTree.NodeLayoutLabelStyle.Separate
        UltraTreeNodeColumn11.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Full
        UltraTreeNodeColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        Appearance6.TextHAlignAsString = "Center"
        Appearance6.TextVAlignAsString = "Middle"
        UltraTreeNodeColumn11.CellAppearance = Appearance6
        UltraTreeNodeColumn11.DataType = GetType(Integer)
        UltraTreeNodeColumn11.EditorComponent = Me.chkVydej
        UltraTreeNodeColumn11.Key = "Vydat"
        UltraTreeNodeColumn11.Text = " "
        UltraTreeNodeColumn12.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn12.AutoSizeMode = Infragistics.Win.UltraWinTree.ColumnAutoSizeMode.None
        UltraTreeNodeColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        Appearance7.TextHAlignAsString = "Center"
        UltraTreeNodeColumn12.CellAppearance = Appearance7
        Appearance8.Image = My.Resources.Info_161
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        UltraTreeNodeColumn12.HeaderAppearance = Appearance8
        UltraTreeNodeColumn12.Key = "Info"
        UltraTreeNodeColumn12.LayoutInfo.MinimumCellSize = New System.Drawing.Size(25, 0)
        UltraTreeNodeColumn12.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(25, 0)
        UltraTreeNodeColumn12.LayoutInfo.PreferredCellSize = New System.Drawing.Size(25, 0)
        UltraTreeNodeColumn12.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(25, 0)
        UltraTreeNodeColumn12.Text = " "
        UltraTreeNodeColumn13.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn13.AutoSizeMode = Infragistics.Win.UltraWinTree.ColumnAutoSizeMode.AllNodes
        UltraTreeNodeColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn13.Key = "cislo"
        UltraTreeNodeColumn13.LayoutInfo.AllowCellSizing = Infragistics.Win.UltraWinTree.LayoutSizing.Horizontal
        UltraTreeNodeColumn13.LayoutInfo.AllowLabelSizing = Infragistics.Win.UltraWinTree.LayoutSizing.Horizontal
        UltraTreeNodeColumn13.LayoutInfo.PreferredCellSize = New System.Drawing.Size(100, 0)
        UltraTreeNodeColumn13.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(100, 0)
        UltraTreeNodeColumn13.Text = "Číslo objednávky"
        UltraTreeNodeColumn14.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn14.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn14.Key = "objednavka"
        UltraTreeNodeColumn14.LayoutInfo.PreferredCellSize = New System.Drawing.Size(100, 0)
        UltraTreeNodeColumn14.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(100, 0)
        UltraTreeNodeColumn14.Text = "Objednávka/Exp."
        UltraTreeNodeColumn15.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn15.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn15.DataType = GetType(Date)
        UltraTreeNodeColumn15.Format = "dd.MM.yy HH:mm"
        UltraTreeNodeColumn15.Key = "datum"
        UltraTreeNodeColumn15.LayoutInfo.PreferredCellSize = New System.Drawing.Size(90, 0)
        UltraTreeNodeColumn15.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(90, 0)
        UltraTreeNodeColumn15.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn15.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn15.Text = "Datum výdeje"
        UltraTreeNodeColumn16.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn16.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn16.Key = "Prijemce"
        UltraTreeNodeColumn16.LayoutInfo.PreferredCellSize = New System.Drawing.Size(180, 0)
        UltraTreeNodeColumn16.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(180, 0)
        UltraTreeNodeColumn16.Text = "Příjemce"
        UltraTreeNodeColumn17.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn17.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn17.Key = "Poznamka"
        UltraTreeNodeColumn17.LayoutInfo.PreferredCellSize = New System.Drawing.Size(180, 0)
        UltraTreeNodeColumn17.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(180, 0)
        UltraTreeNodeColumn17.Text = "Poznámka"
        UltraTreeNodeColumn18.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeNodeColumn18.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn18.Key = "Vydal"
        UltraTreeNodeColumn18.LayoutInfo.PreferredCellSize = New System.Drawing.Size(110, 0)
        UltraTreeNodeColumn18.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(110, 0)
        UltraTreeNodeColumn18.Text = "Vydal"
        UltraTreeNodeColumn19.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        Appearance9.TextHAlignAsString = "Right"
        UltraTreeNodeColumn19.CellAppearance = Appearance9
        UltraTreeNodeColumn19.DataType = GetType(Decimal)
        UltraTreeNodeColumn19.Format = "# ### ##0.00"
        UltraTreeNodeColumn19.Key = "Castka"
        UltraTreeNodeColumn19.Text = "Bez DPH"
        UltraTreeNodeColumn20.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn20.Key = "Mena"
        UltraTreeNodeColumn20.Text = "Měna"
        UltraTreeColumnSet2.Columns.Add(UltraTreeNodeColumn11)
        UltraTreeColumnSet2.Columns.Add(UltraTreeNodeColumn12)
        UltraTreeColumnSet2.Columns.Add(UltraTreeNodeColumn13)
        UltraTreeColumnSet2.Columns.Add(UltraTreeNodeColumn14)
        UltraTreeColumnSet2.Columns.Add(UltraTreeNodeColumn15)
        UltraTreeColumnSet2.Columns.Add(UltraTreeNodeColumn16)
        UltraTreeColumnSet2.Columns.Add(UltraTreeNodeColumn17)
        UltraTreeColumnSet2.Columns.Add(UltraTreeNodeColumn18)
        UltraTreeColumnSet2.Columns.Add(UltraTreeNodeColumn19)
        UltraTreeColumnSet2.Columns.Add(UltraTreeNodeColumn20)
        UltraTreeColumnSet2.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        UltraTreeColumnSet2.LabelStyle = Infragistics.Win.UltraWinTree.NodeLayoutLabelStyle.Separate
        Me.treeFakturace.ColumnSettings.RootColumnSet = UltraTreeColumnSet2
        Me.treeFakturace.DisplayStyle = Infragistics.Win.UltraWinTree.UltraTreeDisplayStyle.WindowsVista
        Me.treeFakturace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeFakturace.FullRowSelect = True
        Me.treeFakturace.HideExpansionIndicators = Infragistics.Win.UltraWinTree.HideExpansionIndicators.Check
        Me.treeFakturace.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.treeFakturace.Indent = 15
        Me.treeFakturace.Location = New System.Drawing.Point(0, 47)
        Me.treeFakturace.Name = "treeFakturace"
        Me.treeFakturace.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        Me.treeFakturace.NodeConnectorStyle = Infragistics.Win.UltraWinTree.NodeConnectorStyle.Dotted
        UltraTreeNode2.Text = ""
        UltraTreeNode4.Text = ""
        UltraTreeNode5.Text = ""
        UltraTreeNode1.Text = ""
        UltraTreeNode3.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode4, UltraTreeNode5, UltraTreeNode1})
        UltraTreeNode3.Text = ""
        Me.treeFakturace.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode2, UltraTreeNode3})
        Override1.CellClickAction = Infragistics.Win.UltraWinTree.CellClickAction.EditCell
        Override1.LabelEdit = Infragistics.Win.DefaultableBoolean.[False]
        Override1.ReserveCheckBoxSpace = Infragistics.Win.DefaultableBoolean.[False]
        Override1.ReserveImageSpace = Infragistics.Win.DefaultableBoolean.[False]
        Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.[Single]
        Override1.ShowColumns = Infragistics.Win.DefaultableBoolean.[True]
        Override1.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnExpand
        Me.treeFakturace.Override = Override1
        Me.treeFakturace.ScrollBounds = Infragistics.Win.UltraWinTree.ScrollBounds.ScrollToFill
        Me.treeFakturace.Size = New System.Drawing.Size(1222, 363)
        Me.treeFakturace.TabIndex = 435
        Me.treeFakturace.UpdateMode = Infragistics.Win.UltraWinTree.UpdateMode.OnActiveNodeChange
        Me.treeFakturace.UseAppStyling = False
        '
        'pnNoItemsInfo
        '
        Me.pnNoItemsInfo.Location = New System.Drawing.Point(240, 162)
        Me.pnNoItemsInfo.Name = "pnNoItemsInfo"
        Me.pnNoItemsInfo.Size = New System.Drawing.Size(218, 100)
        Me.pnNoItemsInfo.TabIndex = 243
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Toolbar
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 25)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(1222, 22)
        Me.InfoLabel1.TabIndex = 244
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        '_UltraTabPageControl2_Toolbars_Dock_Area_Left
        '
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.WhiteSmoke
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.Name = "_UltraTabPageControl2_Toolbars_Dock_Area_Left"
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 385)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.UltraTabPageControl2
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.NotPresent
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance10.Image = My.Resources._New
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        ButtonTool5.SharedPropsInternal.Caption = "Vytvořit fakturu"
        ButtonTool5.SharedPropsInternal.Tag = "<LS:111#>"
        Appearance11.Image = My.Resources._New
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        ButtonTool6.SharedPropsInternal.Caption = "Vytvořit paragon"
        ButtonTool6.SharedPropsInternal.Tag = "<LS:112#>"
        PopupMenuTool2.SharedPropsInternal.Caption = "mnPopUp"
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8})
        Appearance12.Image = My.Resources.expand_16
        ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
        ButtonTool1.SharedPropsInternal.Caption = "Všechny"
        Appearance13.Image = My.Resources.collapse_16
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        ButtonTool2.SharedPropsInternal.Caption = "Žádné"
        PopupMenuTool1.SharedPropsInternal.Caption = "OtherOptions"
        ButtonTool14.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool11, ButtonTool12, ButtonTool14})
        Appearance14.Image = My.Resources.Sklad_Plus_16
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        ButtonTool9.SharedPropsInternal.Caption = "Paragon na jiného odběratele"
        Appearance15.Image = My.Resources.Sklad_Plus_16
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        ButtonTool10.SharedPropsInternal.Caption = "Faktura na jiného odběratele"
        Appearance16.Image = My.Resources.next__1_
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        ButtonTool13.SharedPropsInternal.Caption = "Převést na jiný sklad"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, PopupMenuTool2, ButtonTool1, ButtonTool2, PopupMenuTool1, ButtonTool9, ButtonTool10, ButtonTool13})
        '
        '_UltraTabPageControl2_Toolbars_Dock_Area_Right
        '
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.WhiteSmoke
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1222, 25)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.Name = "_UltraTabPageControl2_Toolbars_Dock_Area_Right"
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 385)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_UltraTabPageControl2_Toolbars_Dock_Area_Bottom
        '
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.WhiteSmoke
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 410)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.Name = "_UltraTabPageControl2_Toolbars_Dock_Area_Bottom"
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1222, 0)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_UltraTabPageControl2_Toolbars_Dock_Area_Top
        '
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.WhiteSmoke
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.Name = "_UltraTabPageControl2_Toolbars_Dock_Area_Top"
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1222, 25)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.lstItems)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(1222, 410)
        '
        'lstItems
        '
        Me.lstItems.AutoTranslate = True
        Me.lstItems.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstItems.Items.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewItem() {UltraListViewItem1})
        Me.lstItems.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstItems.Location = New System.Drawing.Point(0, 0)
        Me.lstItems.MainColumn.DataType = GetType(String)
        Me.lstItems.MainColumn.Key = "Kod_Produktu"
        Me.lstItems.MainColumn.Text = "Číslo produktu"
        Me.lstItems.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstItems.MainColumn.Width = 100
        Me.lstItems.Name = "lstItems"
        Me.lstItems.Size = New System.Drawing.Size(1222, 410)
        UltraListViewSubItemColumn1.Key = "Kod_Skupiny"
        UltraListViewSubItemColumn1.Text = "Číslo skupiny"
        UltraListViewSubItemColumn1.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn1.Width = 110
        UltraListViewSubItemColumn2.Key = "Vyrobce"
        UltraListViewSubItemColumn2.Text = "Výrobce/značka"
        UltraListViewSubItemColumn2.VisiblePositionInDetailsView = 2
        UltraListViewSubItemColumn2.Width = 110
        UltraListViewSubItemColumn3.Key = "Nazev"
        UltraListViewSubItemColumn3.Text = "Název"
        UltraListViewSubItemColumn3.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn3.Width = 160
        UltraListViewSubItemColumn4.DataType = GetType(Decimal)
        UltraListViewSubItemColumn4.Format = "#0.00"
        Appearance17.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn4.HeaderAppearance = Appearance17
        UltraListViewSubItemColumn4.Key = "Mnozstvi"
        Appearance18.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn4.SubItemAppearance = Appearance18
        UltraListViewSubItemColumn4.Text = "Množství"
        UltraListViewSubItemColumn4.VisiblePositionInDetailsView = 4
        UltraListViewSubItemColumn4.Width = 70
        UltraListViewSubItemColumn5.DataType = GetType(Decimal)
        UltraListViewSubItemColumn5.Format = "# ### ##0.00"
        Appearance19.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn5.HeaderAppearance = Appearance19
        UltraListViewSubItemColumn5.Key = "CenaMJ"
        Appearance20.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn5.SubItemAppearance = Appearance20
        UltraListViewSubItemColumn5.Text = "Cena (MJ)"
        UltraListViewSubItemColumn5.VisiblePositionInDetailsView = 5
        UltraListViewSubItemColumn5.Width = 70
        UltraListViewSubItemColumn6.DataType = GetType(Decimal)
        UltraListViewSubItemColumn6.Format = "# ### ##0.00"
        Appearance21.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn6.HeaderAppearance = Appearance21
        UltraListViewSubItemColumn6.Key = "CenaCelkem"
        Appearance22.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn6.SubItemAppearance = Appearance22
        UltraListViewSubItemColumn6.Text = "Cena (celkem)"
        UltraListViewSubItemColumn6.VisiblePositionInDetailsView = 6
        UltraListViewSubItemColumn6.Width = 70
        UltraListViewSubItemColumn7.DataType = GetType(Decimal)
        UltraListViewSubItemColumn7.Format = "#0"
        Appearance23.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn7.HeaderAppearance = Appearance23
        UltraListViewSubItemColumn7.Key = "DPH"
        Appearance24.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn7.SubItemAppearance = Appearance24
        UltraListViewSubItemColumn7.Text = "DPH (%)"
        UltraListViewSubItemColumn7.VisiblePositionInDetailsView = 7
        UltraListViewSubItemColumn7.Width = 50
        Appearance25.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn8.HeaderAppearance = Appearance25
        UltraListViewSubItemColumn8.Key = "Vydejka"
        Appearance26.ForeColor = System.Drawing.Color.Gray
        Appearance26.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn8.SubItemAppearance = Appearance26
        UltraListViewSubItemColumn8.VisiblePositionInDetailsView = 8
        UltraListViewSubItemColumn8.Width = 80
        UltraListViewSubItemColumn9.DataType = GetType(Date)
        UltraListViewSubItemColumn9.Format = "dd.MM.yyyy HH:mm"
        Appearance27.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn9.HeaderAppearance = Appearance27
        UltraListViewSubItemColumn9.Key = "Datum"
        Appearance28.ForeColor = System.Drawing.Color.Gray
        Appearance28.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn9.SubItemAppearance = Appearance28
        UltraListViewSubItemColumn9.VisiblePositionInDetailsView = 9
        UltraListViewSubItemColumn9.Width = 100
        UltraListViewSubItemColumn10.Key = "Vehicle"
        UltraListViewSubItemColumn10.Text = "Vozidlo"
        UltraListViewSubItemColumn10.VisiblePositionInDetailsView = 10
        UltraListViewSubItemColumn10.Width = 100
        UltraListViewSubItemColumn11.Key = "PuvodniDoklad"
        UltraListViewSubItemColumn11.Text = "Původní doklad"
        UltraListViewSubItemColumn11.VisiblePositionInDetailsView = 11
        UltraListViewSubItemColumn12.Key = "Poznamka"
        UltraListViewSubItemColumn12.Text = "Poznámka"
        UltraListViewSubItemColumn13.Key = "IDPuvodniDoklad"
        UltraListViewSubItemColumn13.Text = "ID Původního dokladu"
        UltraListViewSubItemColumn13.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        UltraListViewSubItemColumn13.VisibleInTilesView = Infragistics.Win.DefaultableBoolean.[False]
        UltraListViewSubItemColumn13.VisibleInToolTip = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstItems.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn2, UltraListViewSubItemColumn3, UltraListViewSubItemColumn4, UltraListViewSubItemColumn5, UltraListViewSubItemColumn6, UltraListViewSubItemColumn7, UltraListViewSubItemColumn8, UltraListViewSubItemColumn9, UltraListViewSubItemColumn10, UltraListViewSubItemColumn11, UltraListViewSubItemColumn12, UltraListViewSubItemColumn13})
        Me.lstItems.TabIndex = 437
        Me.lstItems.Text = "IListView1"
        Me.lstItems.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstItems.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstItems.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstItems.ViewSettingsDetails.ColumnAutoSizeMode = Infragistics.Win.UltraWinListView.ColumnAutoSizeMode.AllItems
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraLabel2988)
        Me.Panel1.Controls.Add(Me.lblCelkemBezDPH)
        Me.Panel1.Controls.Add(Me.UltraLabel15589)
        Me.Panel1.Controls.Add(Me.lblCelkemSDPH)
        Me.Panel1.Controls.Add(Me.lblMena)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 530)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel1.Size = New System.Drawing.Size(1234, 47)
        Me.Panel1.TabIndex = 445
        '
        'UltraLabel2988
        '
        Appearance29.FontData.SizeInPoints = 10.0!
        Appearance29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance29.TextHAlignAsString = "Left"
        Appearance29.TextVAlignAsString = "Middle"
        Me.UltraLabel2988.Appearance = Appearance29
        Me.UltraLabel2988.AutoSize = True
        Me.UltraLabel2988.AutoTranslate = True
        Me.UltraLabel2988.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel2988.Location = New System.Drawing.Point(637, 10)
        Me.UltraLabel2988.Name = "UltraLabel2988"
        Me.UltraLabel2988.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel2988.Size = New System.Drawing.Size(129, 27)
        Me.UltraLabel2988.TabIndex = 4
        Me.UltraLabel2988.Text = "Celkem (bez DPH)"
        '
        'lblCelkemBezDPH
        '
        Appearance30.FontData.BoldAsString = "False"
        Appearance30.FontData.Name = "Calibri"
        Appearance30.FontData.SizeInPoints = 22.0!
        Appearance30.TextHAlignAsString = "Center"
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblCelkemBezDPH.Appearance = Appearance30
        Me.lblCelkemBezDPH.AutoSize = True
        Me.lblCelkemBezDPH.AutoTranslate = True
        Me.lblCelkemBezDPH.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCelkemBezDPH.Location = New System.Drawing.Point(766, 10)
        Me.lblCelkemBezDPH.Name = "lblCelkemBezDPH"
        Me.lblCelkemBezDPH.Size = New System.Drawing.Size(154, 27)
        Me.lblCelkemBezDPH.TabIndex = 3
        Me.lblCelkemBezDPH.Text = "0 000 00.00"
        '
        'UltraLabel15589
        '
        Appearance31.FontData.SizeInPoints = 10.0!
        Appearance31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance31.TextHAlignAsString = "Left"
        Appearance31.TextVAlignAsString = "Middle"
        Me.UltraLabel15589.Appearance = Appearance31
        Me.UltraLabel15589.AutoSize = True
        Me.UltraLabel15589.AutoTranslate = True
        Me.UltraLabel15589.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel15589.Location = New System.Drawing.Point(920, 10)
        Me.UltraLabel15589.Name = "UltraLabel15589"
        Me.UltraLabel15589.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel15589.Size = New System.Drawing.Size(114, 27)
        Me.UltraLabel15589.TabIndex = 2
        Me.UltraLabel15589.Text = "Celkem (s DPH)"
        '
        'lblCelkemSDPH
        '
        Appearance32.FontData.BoldAsString = "False"
        Appearance32.FontData.Name = "Calibri"
        Appearance32.FontData.SizeInPoints = 22.0!
        Appearance32.TextHAlignAsString = "Center"
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblCelkemSDPH.Appearance = Appearance32
        Me.lblCelkemSDPH.AutoSize = True
        Me.lblCelkemSDPH.AutoTranslate = True
        Me.lblCelkemSDPH.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCelkemSDPH.Location = New System.Drawing.Point(1034, 10)
        Me.lblCelkemSDPH.Name = "lblCelkemSDPH"
        Me.lblCelkemSDPH.Size = New System.Drawing.Size(154, 27)
        Me.lblCelkemSDPH.TabIndex = 0
        Me.lblCelkemSDPH.Text = "0 000 00.00"
        '
        'lblMena
        '
        Appearance33.FontData.SizeInPoints = 14.0!
        Appearance33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance33.TextHAlignAsString = "Left"
        Appearance33.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance33
        Me.lblMena.AutoSize = True
        Me.lblMena.AutoTranslate = True
        Me.lblMena.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena.Location = New System.Drawing.Point(1188, 10)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Padding = New System.Drawing.Size(5, 0)
        Me.lblMena.Size = New System.Drawing.Size(36, 27)
        Me.lblMena.TabIndex = 1
        Me.lblMena.Text = "---"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(1152, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 26)
        Me.BtnStorno.TabIndex = 23
        Me.BtnStorno.Tag = "<LS:15#>"
        Me.BtnStorno.Text = "Storno"
        '
        'btnPridat
        '
        Me.btnPridat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance34.Image = My.Resources.Edit
        Appearance34.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance34.TextHAlignAsString = "Center"
        Appearance34.TextVAlignAsString = "Middle"
        Me.btnPridat.Appearance = Appearance34
        Me.btnPridat.AutoTranslate = True
        Me.btnPridat.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.btnPridat.Location = New System.Drawing.Point(829, 10)
        Me.btnPridat.Name = "btnPridat"
        Me.btnPridat.Size = New System.Drawing.Size(125, 26)
        Me.btnPridat.TabIndex = 258
        Me.btnPridat.Tag = "<LS:12#>"
        Me.btnPridat.Text = "Přidat do dokladu"
        '
        'FrmFakturace_Fill_Panel
        '
        Me.FrmFakturace_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.FrmFakturace_Fill_Panel.Controls.Add(Me.Panel3)
        Me.FrmFakturace_Fill_Panel.Controls.Add(Me.MenuSplitterH1)
        Me.FrmFakturace_Fill_Panel.Controls.Add(Me.Panel2)
        Me.FrmFakturace_Fill_Panel.Controls.Add(Me.Panel1)
        Me.FrmFakturace_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmFakturace_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmFakturace_Fill_Panel.Location = New System.Drawing.Point(0, 35)
        Me.FrmFakturace_Fill_Panel.Name = "FrmFakturace_Fill_Panel"
        Me.FrmFakturace_Fill_Panel.Size = New System.Drawing.Size(1234, 577)
        Me.FrmFakturace_Fill_Panel.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.tbVydejky)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 75)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel3.Size = New System.Drawing.Size(1234, 455)
        Me.Panel3.TabIndex = 446
        '
        'tbVydejky
        '
        Me.tbVydejky.AccessibleName = ""
        Appearance35.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance35.BackColor2 = System.Drawing.Color.White
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalWithGlassTop50
        Appearance35.BorderColor = System.Drawing.Color.DarkGray
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.FontData.Name = "Tahoma"
        Me.tbVydejky.ActiveTabAppearance = Appearance35
        Appearance36.BackColor = System.Drawing.SystemColors.Control
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Me.tbVydejky.Appearance = Appearance36
        Me.tbVydejky.AutoTranslate = True
        Appearance37.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance37.BorderColor = System.Drawing.Color.DarkGray
        Me.tbVydejky.ClientAreaAppearance = Appearance37
        Me.tbVydejky.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbVydejky.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbVydejky.Controls.Add(Me.UltraTabPageControl2)
        Me.tbVydejky.Controls.Add(Me.UltraTabPageControl1)
        Me.tbVydejky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbVydejky.Location = New System.Drawing.Point(5, 5)
        Me.tbVydejky.Name = "tbVydejky"
        Me.tbVydejky.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbVydejky.Size = New System.Drawing.Size(1224, 445)
        Me.tbVydejky.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbVydejky.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbVydejky.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Appearance38.BackColor = System.Drawing.SystemColors.Control
        Me.tbVydejky.TabHeaderAreaAppearance = Appearance38
        Me.tbVydejky.TabIndex = 434
        Me.tbVydejky.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab1.Key = "Vydejky"
        UltraTab1.TabPage = Me.UltraTabPageControl2
        UltraTab1.Text = "Výdejky/dodací listy"
        UltraTab2.Key = "VydejkyPolozkove"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Položky výdejek/dod. listů"
        Me.tbVydejky.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.tbVydejky.UseAppStyling = False
        Me.tbVydejky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbVydejky.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(1222, 410)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 73)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(1234, 2)
        Me.MenuSplitterH1.TabIndex = 447
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblZakaznikPreferuje)
        Me.Panel2.Controls.Add(Me.AX_Zakaznik1)
        Me.Panel2.Controls.Add(Me.ChkVsechnySklady)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(1234, 73)
        Me.Panel2.TabIndex = 437
        '
        'lblZakaznikPreferuje
        '
        Appearance39.BackColor = System.Drawing.Color.LemonChiffon
        Appearance39.BorderColor = System.Drawing.Color.Gold
        Appearance39.Image = My.Resources.Info_161
        Appearance39.TextHAlignAsString = "Center"
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblZakaznikPreferuje.Appearance = Appearance39
        Me.lblZakaznikPreferuje.AutoTranslate = True
        Me.lblZakaznikPreferuje.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.lblZakaznikPreferuje.Location = New System.Drawing.Point(563, 35)
        Me.lblZakaznikPreferuje.Name = "lblZakaznikPreferuje"
        Me.lblZakaznikPreferuje.Padding = New System.Drawing.Size(5, 0)
        Me.lblZakaznikPreferuje.Size = New System.Drawing.Size(349, 26)
        Me.lblZakaznikPreferuje.TabIndex = 436
        Me.lblZakaznikPreferuje.Text = "Zákazník prefereuje [TYP DOKLADU]"
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Zakaznik1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.HoldSearchHistory = False
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(5, 5)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik1.Popisek_NazevFirmy = "Zákazník:"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(1224, 27)
        Me.AX_Zakaznik1.TabIndex = 25
        Me.AX_Zakaznik1.ToolsVisible = False
        Me.AX_Zakaznik1.ViewAddButton = False
        Me.AX_Zakaznik1.ViewAdresa = True
        Me.AX_Zakaznik1.ViewBankUcty = False
        Me.AX_Zakaznik1.ViewClearButton = False
        Me.AX_Zakaznik1.ViewDopravy = False
        Me.AX_Zakaznik1.ViewFormyUhrady = False
        Me.AX_Zakaznik1.ViewHledani = False
        Me.AX_Zakaznik1.ViewIcoDic = True
        Me.AX_Zakaznik1.ViewLokace = False
        Me.AX_Zakaznik1.ViewMena = False
        Me.AX_Zakaznik1.ViewMesto = True
        Me.AX_Zakaznik1.ViewNazev = True
        Me.AX_Zakaznik1.ViewPrijemce = False
        Me.AX_Zakaznik1.ViewProvozovny = False
        Me.AX_Zakaznik1.ViewStat = False
        Me.AX_Zakaznik1.ViewVystrahy = True
        Me.AX_Zakaznik1.ViewZkratka = False
        '
        'ChkVsechnySklady
        '
        Me.ChkVsechnySklady.AutoTranslate = True
        Me.ChkVsechnySklady.Location = New System.Drawing.Point(104, 35)
        Me.ChkVsechnySklady.Name = "ChkVsechnySklady"
        Me.ChkVsechnySklady.Size = New System.Drawing.Size(360, 26)
        Me.ChkVsechnySklady.TabIndex = 435
        Me.ChkVsechnySklady.Tag = ""
        Me.ChkVsechnySklady.Text = "Zobrazit všechny sklady"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.btnNextOptions)
        Me.Panel6.Controls.Add(Me.btnDobropis)
        Me.Panel6.Controls.Add(Me.btnParagon)
        Me.Panel6.Controls.Add(Me.btnFaktura)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.btnPridat)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 612)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1234, 44)
        Me.Panel6.TabIndex = 430
        '
        'btnNextOptions
        '
        Me.btnNextOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNextOptions.AutoTranslate = True
        Me.btnNextOptions.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ScrollbarButton
        Me.btnNextOptions.Location = New System.Drawing.Point(712, 10)
        Me.btnNextOptions.Name = "btnNextOptions"
        Me.btnNextOptions.PopupItemKey = "OtherOptions"
        Me.btnNextOptions.PopupItemProvider = Me.UltraToolbarsManager1
        Me.btnNextOptions.Size = New System.Drawing.Size(111, 26)
        Me.btnNextOptions.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.btnNextOptions.TabIndex = 352
        Me.btnNextOptions.Text = "Další možnosti"
        Me.btnNextOptions.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnDobropis
        '
        Me.btnDobropis.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance40.Image = CType(resources.GetObject("Appearance40.Image"), Object)
        Appearance40.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance40.TextHAlignAsString = "Center"
        Appearance40.TextVAlignAsString = "Middle"
        Me.btnDobropis.Appearance = Appearance40
        Me.btnDobropis.AutoTranslate = True
        Me.btnDobropis.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.btnDobropis.Location = New System.Drawing.Point(12, 10)
        Me.btnDobropis.Name = "btnDobropis"
        Me.btnDobropis.Size = New System.Drawing.Size(90, 26)
        Me.btnDobropis.TabIndex = 349
        Me.btnDobropis.Tag = ""
        Me.btnDobropis.Text = "Dobropis"
        '
        'btnParagon
        '
        Me.btnParagon.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance41.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        Appearance41.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance41.TextHAlignAsString = "Center"
        Appearance41.TextVAlignAsString = "Middle"
        Me.btnParagon.Appearance = Appearance41
        Me.btnParagon.AutoTranslate = True
        Me.btnParagon.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.btnParagon.Location = New System.Drawing.Point(1056, 10)
        Me.btnParagon.Name = "btnParagon"
        Me.btnParagon.Size = New System.Drawing.Size(90, 26)
        Me.btnParagon.TabIndex = 348
        Me.btnParagon.Tag = "<LS:14#>"
        Me.btnParagon.Text = "Paragon"
        '
        'btnFaktura
        '
        Me.btnFaktura.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance42.Image = CType(resources.GetObject("Appearance42.Image"), Object)
        Appearance42.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance42.TextHAlignAsString = "Center"
        Appearance42.TextVAlignAsString = "Middle"
        Me.btnFaktura.Appearance = Appearance42
        Me.btnFaktura.AutoTranslate = True
        Me.btnFaktura.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.btnFaktura.Location = New System.Drawing.Point(960, 10)
        Me.btnFaktura.Name = "btnFaktura"
        Me.btnFaktura.Size = New System.Drawing.Size(90, 26)
        Me.btnFaktura.TabIndex = 347
        Me.btnFaktura.Tag = "<LS:13#>"
        Me.btnFaktura.Text = "Faktura"
        '
        'UltraLabel7
        '
        Appearance43.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance43.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance43
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(1234, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 3, 2, 11, 0, 19, 290)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 3, 2, 11, 0, 19, 290)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Conatining
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources._1_026
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1234, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Normal
        Me.ICaptionEditForm1.TabIndex = 436
        Me.ICaptionEditForm1.Text = "Fakturace výdejek/dodacích listů"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'FrmFakturace
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(1234, 656)
        Me.Controls.Add(Me.FrmFakturace_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "FrmFakturace"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Fakturace výdejek"
        CType(Me.chkVydej, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.treeFakturace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.lstItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.FrmFakturace_Fill_Panel.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.tbVydejky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbVydejky.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.ChkVsechnySklady, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
