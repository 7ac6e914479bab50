<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlReplacing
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("ID")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Brand")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn14 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Stock")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("StockOther")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn18 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("StockSupplier")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Level")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn5 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Desc")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn6 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("NC")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn7 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("MOC")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn15 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("MOCVAT")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn8 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("PC")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn16 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("PCVAT")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn9 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("PriceAdds")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn17 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Dodavatel")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn10 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("IDProdukt")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn11 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("IDSkupina")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn12 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Discount")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("minus")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("plus")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("toosl")
        Dim mnPopUp As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ToDirect As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ToDirect")
        Dim Add2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Edit2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Delete1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Vazby1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Vazby")
        Dim Aktualizovat10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Add3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Edit3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Delete2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Aktualizovat11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim mnPopUp1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim Prevzit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Prevzit")
        Dim ToDirect3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ToDirect")
        Dim Edit8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Add4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Delete4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ObjednatNaSklad2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ObjednatNaSklad")
        Dim KartaSkupiny2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KartaSkupiny")
        Dim KartaProduktu3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KartaProduktu")
        Dim PriceMenu1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("PriceMenu")
        Dim Aktualizovat12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Vazby3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Vazby")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim KartaSkupiny12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KartaSkupiny")
        Dim KartaProduktu12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KartaProduktu")
        Dim KartaSkupiny13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KartaSkupiny")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim KartaProduktu13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KartaProduktu")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PriceMenu3 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("PriceMenu")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Prevzit2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Prevzit")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim AddLevel3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddLevel")
        Dim RemoveLevel3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RemoveLevel")
        Dim ObjednatNaSklad1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ObjednatNaSklad")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ToDirect1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ToDirect")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lstReplacing = New Ixleza.Controls.IListView()
        Me.nmLevels = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.pnTools = New System.Windows.Forms.Panel()
        Me.chkJenSkladem = New Ixleza.Controls.IStandardCheckBox()
        Me.btnCeny = New Ixleza.Controls.IStandardDropdownButton()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnToBasket = New Ixleza.Controls.IStandardButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.ctlReplacing_Fill_Panel = New System.Windows.Forms.Panel()
        Me.pnNastaveniCen = New System.Windows.Forms.Panel()
        Me.chkCenaZakaznikaVcetneDPH = New Ixleza.Controls.IStandardCheckBox()
        Me.chkCenaZakaznikaBezDPH = New Ixleza.Controls.IStandardCheckBox()
        Me.chkMOCVcetneDPH = New Ixleza.Controls.IStandardCheckBox()
        Me.chkMOCBezDPH = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSlevy = New Ixleza.Controls.IStandardCheckBox()
        Me.chkPriplatky = New Ixleza.Controls.IStandardCheckBox()
        Me.chkProdejniCeny = New Ixleza.Controls.IStandardCheckBox()
        Me.chkNakupniCeny = New Ixleza.Controls.IStandardCheckBox()
        Me.pnNoItems = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.btnAddProdukt = New Ixleza.Controls.IStandardButton()
        Me._ctlReplacing_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlReplacing_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlReplacing_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlReplacing_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.lstReplacing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmLevels, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTools.SuspendLayout()
        CType(Me.chkJenSkladem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.ctlReplacing_Fill_Panel.SuspendLayout()
        Me.pnNastaveniCen.SuspendLayout()
        CType(Me.chkCenaZakaznikaVcetneDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCenaZakaznikaBezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMOCVcetneDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMOCBezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSlevy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPriplatky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkProdejniCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNakupniCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnNoItems.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstReplacing
        '
        Appearance1.FontData.Name = "Tahoma"
        Me.lstReplacing.Appearance = Appearance1
        Me.lstReplacing.AutoTranslate = True
        Me.lstReplacing.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.lstReplacing, "mnPopUp")
        Me.lstReplacing.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lstReplacing.GroupAppearance = Appearance14
        Me.lstReplacing.GroupHeaderMargins.Bottom = 10
        Me.lstReplacing.GroupHeaderMargins.Left = 10
        Me.lstReplacing.GroupHeaderMargins.Right = 10
        Me.lstReplacing.GroupHeaderMargins.Top = 10
        Me.lstReplacing.Location = New System.Drawing.Point(0, 35)
        Appearance15.FontData.BoldAsString = "True"
        Me.lstReplacing.MainColumn.ItemAppearance = Appearance15
        Me.lstReplacing.MainColumn.Key = "Number"
        Me.lstReplacing.MainColumn.Text = "Číslo skupiny"
        Me.lstReplacing.MainColumn.VisiblePositionInDetailsView = 1
        Me.lstReplacing.MainColumn.Width = 90
        Me.lstReplacing.Name = "lstReplacing"
        Me.lstReplacing.Size = New System.Drawing.Size(771, 397)
        UltraListViewSubItemColumn1.Key = "ID"
        Appearance16.FontData.BoldAsString = "False"
        UltraListViewSubItemColumn1.SubItemAppearance = Appearance16
        UltraListViewSubItemColumn1.Text = "ID"
        UltraListViewSubItemColumn1.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        UltraListViewSubItemColumn1.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn3.Key = "Brand"
        Appearance2.FontData.BoldAsString = "False"
        UltraListViewSubItemColumn3.SubItemAppearance = Appearance2
        UltraListViewSubItemColumn3.Text = "Značka"
        UltraListViewSubItemColumn3.VisiblePositionInDetailsView = 4
        UltraListViewSubItemColumn3.Width = 90
        UltraListViewSubItemColumn14.DataType = GetType(Decimal)
        UltraListViewSubItemColumn14.Format = "#0.00"
        UltraListViewSubItemColumn14.Key = "Stock"
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn14.SubItemAppearance = Appearance3
        UltraListViewSubItemColumn14.Text = "Skladem (akt.sklad)"
        UltraListViewSubItemColumn14.VisiblePositionInDetailsView = 5
        UltraListViewSubItemColumn4.DataType = GetType(Decimal)
        UltraListViewSubItemColumn4.Format = "#0.00"
        UltraListViewSubItemColumn4.Key = "StockOther"
        Appearance17.FontData.BoldAsString = "False"
        Appearance17.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn4.SubItemAppearance = Appearance17
        UltraListViewSubItemColumn4.Text = "Skladem (ost. sklady)"
        UltraListViewSubItemColumn4.VisiblePositionInDetailsView = 6
        UltraListViewSubItemColumn18.DataType = GetType(Decimal)
        UltraListViewSubItemColumn18.Format = "#0.00"
        UltraListViewSubItemColumn18.Key = "StockSupplier"
        Appearance18.FontData.BoldAsString = "False"
        Appearance18.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn18.SubItemAppearance = Appearance18
        UltraListViewSubItemColumn18.Text = "Skladem (dodavatele)"
        UltraListViewSubItemColumn18.VisiblePositionInDetailsView = 7
        UltraListViewSubItemColumn2.Key = "Level"
        Appearance19.FontData.BoldAsString = "False"
        Appearance19.ForeColor = System.Drawing.Color.Silver
        Appearance19.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn2.SubItemAppearance = Appearance19
        UltraListViewSubItemColumn2.Text = "Level"
        UltraListViewSubItemColumn2.VisiblePositionInDetailsView = 0
        UltraListViewSubItemColumn2.Width = 30
        UltraListViewSubItemColumn5.Key = "Desc"
        Appearance20.FontData.BoldAsString = "False"
        UltraListViewSubItemColumn5.SubItemAppearance = Appearance20
        UltraListViewSubItemColumn5.Text = "Poznámka"
        UltraListViewSubItemColumn5.VisiblePositionInDetailsView = 8
        UltraListViewSubItemColumn6.DataType = GetType(Decimal)
        UltraListViewSubItemColumn6.Format = "# ### ##0.00"
        UltraListViewSubItemColumn6.Key = "NC"
        Appearance22.FontData.BoldAsString = "False"
        Appearance22.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn6.SubItemAppearance = Appearance22
        UltraListViewSubItemColumn6.Text = "NC"
        UltraListViewSubItemColumn6.VisiblePositionInDetailsView = 9
        UltraListViewSubItemColumn6.Width = 60
        UltraListViewSubItemColumn7.DataType = GetType(Decimal)
        UltraListViewSubItemColumn7.Format = "# ### ##0.00"
        UltraListViewSubItemColumn7.Key = "MOC"
        Appearance4.FontData.BoldAsString = "False"
        Appearance4.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn7.SubItemAppearance = Appearance4
        UltraListViewSubItemColumn7.Text = "MOC"
        UltraListViewSubItemColumn7.VisiblePositionInDetailsView = 10
        UltraListViewSubItemColumn7.Width = 60
        UltraListViewSubItemColumn15.DataType = GetType(Decimal)
        UltraListViewSubItemColumn15.Format = "# ### ##0.00"
        UltraListViewSubItemColumn15.Key = "MOCVAT"
        Appearance23.FontData.BoldAsString = "False"
        Appearance23.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn15.SubItemAppearance = Appearance23
        UltraListViewSubItemColumn15.Text = "MOC (s DPH)"
        UltraListViewSubItemColumn15.VisiblePositionInDetailsView = 11
        UltraListViewSubItemColumn15.Width = 90
        UltraListViewSubItemColumn8.DataType = GetType(Decimal)
        UltraListViewSubItemColumn8.Format = "# ### ##0.00"
        UltraListViewSubItemColumn8.Key = "PC"
        Appearance21.FontData.BoldAsString = "False"
        Appearance21.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn8.SubItemAppearance = Appearance21
        UltraListViewSubItemColumn8.Text = "PC"
        UltraListViewSubItemColumn8.VisiblePositionInDetailsView = 13
        UltraListViewSubItemColumn8.Width = 60
        UltraListViewSubItemColumn16.DataType = GetType(Decimal)
        UltraListViewSubItemColumn16.Format = "# ### ##0.00"
        UltraListViewSubItemColumn16.Key = "PCVAT"
        Appearance13.FontData.BoldAsString = "False"
        Appearance13.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn16.SubItemAppearance = Appearance13
        UltraListViewSubItemColumn16.Text = "PC (s DPH)"
        UltraListViewSubItemColumn16.VisiblePositionInDetailsView = 14
        UltraListViewSubItemColumn16.Width = 90
        UltraListViewSubItemColumn9.DataType = GetType(Decimal)
        UltraListViewSubItemColumn9.Format = "# ### ##0.00"
        UltraListViewSubItemColumn9.Key = "PriceAdds"
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn9.SubItemAppearance = Appearance5
        UltraListViewSubItemColumn9.Text = "Příplatky"
        UltraListViewSubItemColumn9.VisiblePositionInDetailsView = 15
        UltraListViewSubItemColumn9.Width = 60
        UltraListViewSubItemColumn17.Key = "Dodavatel"
        Appearance6.FontData.BoldAsString = "False"
        Appearance6.ForeColor = System.Drawing.Color.Gray
        UltraListViewSubItemColumn17.SubItemAppearance = Appearance6
        UltraListViewSubItemColumn17.Text = "Dodavatel"
        UltraListViewSubItemColumn17.VisiblePositionInDetailsView = 2
        UltraListViewSubItemColumn17.Width = 50
        UltraListViewSubItemColumn10.DataType = GetType(Integer)
        UltraListViewSubItemColumn10.Key = "IDProdukt"
        Appearance7.FontData.BoldAsString = "False"
        UltraListViewSubItemColumn10.SubItemAppearance = Appearance7
        UltraListViewSubItemColumn10.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        UltraListViewSubItemColumn10.VisiblePositionInDetailsView = 16
        UltraListViewSubItemColumn11.DataType = GetType(Integer)
        UltraListViewSubItemColumn11.Key = "IDSkupina"
        Appearance9.FontData.BoldAsString = "False"
        UltraListViewSubItemColumn11.SubItemAppearance = Appearance9
        UltraListViewSubItemColumn11.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        UltraListViewSubItemColumn11.VisiblePositionInDetailsView = 17
        UltraListViewSubItemColumn12.Key = "Discount"
        Appearance10.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn12.SubItemAppearance = Appearance10
        UltraListViewSubItemColumn12.Text = "Sleva"
        UltraListViewSubItemColumn12.VisiblePositionInDetailsView = 12
        UltraListViewSubItemColumn12.Width = 50
        Me.lstReplacing.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn3, UltraListViewSubItemColumn14, UltraListViewSubItemColumn4, UltraListViewSubItemColumn18, UltraListViewSubItemColumn2, UltraListViewSubItemColumn5, UltraListViewSubItemColumn6, UltraListViewSubItemColumn7, UltraListViewSubItemColumn15, UltraListViewSubItemColumn8, UltraListViewSubItemColumn16, UltraListViewSubItemColumn9, UltraListViewSubItemColumn17, UltraListViewSubItemColumn10, UltraListViewSubItemColumn11, UltraListViewSubItemColumn12})
        Me.lstReplacing.TabIndex = 0
        Me.lstReplacing.Text = "UltraListView1"
        Me.lstReplacing.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstReplacing.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.lstReplacing.ViewSettingsDetails.FullRowSelect = True
        Me.lstReplacing.ViewSettingsDetails.ImageSize = New System.Drawing.Size(0, 0)
        Appearance40.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lstReplacing.ViewSettingsDetails.SubItemAppearance = Appearance40
        '
        'nmLevels
        '
        Appearance41.TextHAlignAsString = "Center"
        Appearance41.TextVAlignAsString = "Middle"
        Me.nmLevels.Appearance = Appearance41
        Me.nmLevels.AutoSize = False
        Appearance42.BorderColor = System.Drawing.Color.Silver
        Appearance42.BorderColor2 = System.Drawing.Color.Transparent
        Appearance42.BorderColor3DBase = System.Drawing.Color.Silver
        Appearance42.FontData.BoldAsString = "True"
        Appearance42.FontData.Name = "Tahoma"
        Appearance42.FontData.SizeInPoints = 10.0!
        Appearance42.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance42.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance42.TextHAlignAsString = "Center"
        Appearance42.TextVAlignAsString = "Middle"
        EditorButton1.Appearance = Appearance42
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton1.Key = "minus"
        EditorButton1.Text = "-"
        EditorButton1.Width = 20
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Appearance43.BorderColor2 = System.Drawing.Color.Transparent
        Appearance43.BorderColor3DBase = System.Drawing.Color.Silver
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.FontData.Name = "Tahoma"
        Appearance43.FontData.SizeInPoints = 10.0!
        Appearance43.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance43.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance43.TextHAlignAsString = "Center"
        Appearance43.TextVAlignAsString = "Middle"
        EditorButton2.Appearance = Appearance43
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton2.Key = "plus"
        EditorButton2.Text = "+"
        EditorButton2.Width = 20
        Me.nmLevels.ButtonsRight.Add(EditorButton1)
        Me.nmLevels.ButtonsRight.Add(EditorButton2)
        Me.nmLevels.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nmLevels.FormatString = "#0"
        Me.nmLevels.Location = New System.Drawing.Point(112, 2)
        Me.nmLevels.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmLevels.MaskInput = "nn"
        Me.nmLevels.MinValue = 0
        Me.nmLevels.Name = "nmLevels"
        Me.nmLevels.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmLevels.ReadOnly = True
        Me.nmLevels.Size = New System.Drawing.Size(88, 21)
        Me.nmLevels.TabIndex = 43
        Me.nmLevels.TabStop = False
        Me.nmLevels.Value = 1
        '
        'pnTools
        '
        Me.pnTools.Controls.Add(Me.chkJenSkladem)
        Me.pnTools.Controls.Add(Me.btnCeny)
        Me.pnTools.Controls.Add(Me.Panel2)
        Me.pnTools.Controls.Add(Me.btnToBasket)
        Me.pnTools.Controls.Add(Me.Panel1)
        Me.pnTools.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTools.Location = New System.Drawing.Point(0, 0)
        Me.pnTools.Name = "pnTools"
        Me.pnTools.Padding = New System.Windows.Forms.Padding(5)
        Me.pnTools.Size = New System.Drawing.Size(771, 35)
        Me.pnTools.TabIndex = 45
        '
        'chkJenSkladem
        '
        Me.chkJenSkladem.AutoTranslate = True
        Me.chkJenSkladem.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkJenSkladem.Location = New System.Drawing.Point(215, 5)
        Me.chkJenSkladem.Name = "chkJenSkladem"
        Me.chkJenSkladem.Size = New System.Drawing.Size(120, 25)
        Me.chkJenSkladem.TabIndex = 49
        Me.chkJenSkladem.Text = "Jen skladem"
        '
        'btnCeny
        '
        Appearance51.Image = My.Resources.Resources.Options_16
        Me.btnCeny.Appearance = Appearance51
        Me.btnCeny.AutoSize = True
        Me.btnCeny.AutoTranslate = True
        Me.btnCeny.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnCeny.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCeny.Location = New System.Drawing.Point(539, 5)
        Me.btnCeny.Name = "btnCeny"
        Me.btnCeny.PopupItemKey = "PriceMenu"
        Me.btnCeny.PopupItemProvider = Me.UltraToolbarsManager1
        Me.btnCeny.RightAlignPopup = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnCeny.Size = New System.Drawing.Size(115, 25)
        Me.btnCeny.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.btnCeny.TabIndex = 44
        Me.btnCeny.TabStop = False
        Me.btnCeny.Text = "Zobrazení cen"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.[None]
        Me.UltraToolbarsManager1.MenuSettings.Appearance = Appearance53
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 0
        ToDirect.InstanceProps.IsFirstInGroup = True
        Add2.InstanceProps.IsFirstInGroup = True
        Edit2.InstanceProps.IsFirstInGroup = True
        Vazby1.InstanceProps.IsFirstInGroup = True
        Aktualizovat10.InstanceProps.IsFirstInGroup = True
        UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {mnPopUp, ToDirect, Add2, Edit2, Delete1, Vazby1, Aktualizovat10})
        UltraToolbar3.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        UltraToolbar3.Text = "toosl"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar3})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Appearance33.Image = My.Resources.Resources._New
        Add3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance33
        Add3.SharedPropsInternal.Caption = "Nová"
        Add3.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        Appearance34.Image = My.Resources.Resources.Edit
        Edit3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance34
        Edit3.SharedPropsInternal.Caption = "Upravit"
        Appearance35.Image = My.Resources.Resources.close_16_a
        Delete2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance35
        Delete2.SharedPropsInternal.Caption = "Odstranit"
        Delete2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Del
        Appearance36.Image = My.Resources.Resources.Refresh_16
        Aktualizovat11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance36
        Aktualizovat11.SharedPropsInternal.Caption = "Aktualizovat"
        mnPopUp1.SharedPropsInternal.Caption = "Možnosti"
        mnPopUp1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ToDirect3.InstanceProps.IsFirstInGroup = True
        Edit8.InstanceProps.IsFirstInGroup = True
        Add4.InstanceProps.IsFirstInGroup = True
        ObjednatNaSklad2.InstanceProps.IsFirstInGroup = True
        KartaSkupiny2.InstanceProps.IsFirstInGroup = True
        PriceMenu1.InstanceProps.IsFirstInGroup = True
        Aktualizovat12.InstanceProps.IsFirstInGroup = True
        mnPopUp1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Prevzit, ToDirect3, Edit8, Add4, Delete4, ObjednatNaSklad2, KartaSkupiny2, KartaProduktu3, PriceMenu1, Aktualizovat12})
        Appearance50.Image = My.Resources.Resources.Zastupce
        Vazby3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance50
        Vazby3.SharedPropsInternal.Caption = "Vazby"
        Vazby3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {KartaSkupiny12, KartaProduktu12})
        Appearance24.Image = My.Resources.Resources.Zastupce
        KartaSkupiny13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        KartaSkupiny13.SharedPropsInternal.Caption = "Karta skupiny"
        Appearance12.Image = My.Resources.Resources.Zastupce
        KartaProduktu13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
        KartaProduktu13.SharedPropsInternal.Caption = "Karta produktu"
        PriceMenu3.ControlName = "pnNastaveniCen"
        PriceMenu3.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Standard
        Appearance8.Image = My.Resources.Resources.Options_16
        PriceMenu3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        PriceMenu3.SharedPropsInternal.Caption = "Zobrazení cen"
        Appearance11.Image = My.Resources.Resources.ToBasket
        Prevzit2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        Prevzit2.SharedPropsInternal.Caption = "Převzít položku"
        Prevzit2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        AddLevel3.SharedPropsInternal.Caption = "Zvýšit úroveň"
        AddLevel3.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ctrl1
        RemoveLevel3.SharedPropsInternal.Caption = "Snížit úroveň"
        Appearance25.Image = My.Resources.Resources.Plus_16
        ObjednatNaSklad1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance25
        ObjednatNaSklad1.SharedPropsInternal.Caption = "Objednat na sklad"
        ObjednatNaSklad1.SharedPropsInternal.DescriptionOnMenu = "Vytvoří objednávku k dodavateli na označenou položku"
        Appearance39.Image = My.Resources.Resources.up__1_
        ToDirect1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance39
        ToDirect1.SharedPropsInternal.Caption = "Do přímých náhrad"
        ToDirect1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Add3, Edit3, Delete2, Aktualizovat11, mnPopUp1, Vazby3, KartaSkupiny13, KartaProduktu13, PriceMenu3, Prevzit2, AddLevel3, RemoveLevel3, ObjednatNaSklad1, ToDirect1})
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(654, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(5, 25)
        Me.Panel2.TabIndex = 48
        '
        'btnToBasket
        '
        Appearance38.Image = My.Resources.Resources.ToBasket
        Me.btnToBasket.Appearance = Appearance38
        Me.btnToBasket.AutoSize = True
        Me.btnToBasket.AutoTranslate = True
        Me.btnToBasket.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnToBasket.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnToBasket.Location = New System.Drawing.Point(659, 5)
        Me.btnToBasket.Name = "btnToBasket"
        Me.btnToBasket.Size = New System.Drawing.Size(107, 25)
        Me.btnToBasket.TabIndex = 47
        Me.btnToBasket.TabStop = False
        Me.btnToBasket.Tag = ""
        Me.btnToBasket.Text = "Převzít (Ctrl+P)"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.nmLevels)
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(5, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(2, 2, 10, 2)
        Me.Panel1.Size = New System.Drawing.Size(210, 25)
        Me.Panel1.TabIndex = 46
        '
        'UltraLabel1
        '
        Appearance37.TextHAlignAsString = "Right"
        Appearance37.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance37
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel1.Location = New System.Drawing.Point(2, 2)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(110, 21)
        Me.UltraLabel1.TabIndex = 45
        Me.UltraLabel1.Text = "Počet úrovní hledání:"
        '
        'ctlReplacing_Fill_Panel
        '
        Me.ctlReplacing_Fill_Panel.Controls.Add(Me.pnNastaveniCen)
        Me.ctlReplacing_Fill_Panel.Controls.Add(Me.pnNoItems)
        Me.ctlReplacing_Fill_Panel.Controls.Add(Me.lstReplacing)
        Me.ctlReplacing_Fill_Panel.Controls.Add(Me.pnTools)
        Me.ctlReplacing_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ctlReplacing_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctlReplacing_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.ctlReplacing_Fill_Panel.Name = "ctlReplacing_Fill_Panel"
        Me.ctlReplacing_Fill_Panel.Size = New System.Drawing.Size(771, 432)
        Me.ctlReplacing_Fill_Panel.TabIndex = 0
        '
        'pnNastaveniCen
        '
        Me.pnNastaveniCen.Controls.Add(Me.chkCenaZakaznikaVcetneDPH)
        Me.pnNastaveniCen.Controls.Add(Me.chkCenaZakaznikaBezDPH)
        Me.pnNastaveniCen.Controls.Add(Me.chkMOCVcetneDPH)
        Me.pnNastaveniCen.Controls.Add(Me.chkMOCBezDPH)
        Me.pnNastaveniCen.Controls.Add(Me.chkSlevy)
        Me.pnNastaveniCen.Controls.Add(Me.chkPriplatky)
        Me.pnNastaveniCen.Controls.Add(Me.chkProdejniCeny)
        Me.pnNastaveniCen.Controls.Add(Me.chkNakupniCeny)
        Me.pnNastaveniCen.Location = New System.Drawing.Point(126, 73)
        Me.pnNastaveniCen.Name = "pnNastaveniCen"
        Me.pnNastaveniCen.Size = New System.Drawing.Size(285, 168)
        Me.pnNastaveniCen.TabIndex = 280
        '
        'chkCenaZakaznikaVcetneDPH
        '
        Me.chkCenaZakaznikaVcetneDPH.AutoTranslate = True
        Me.chkCenaZakaznikaVcetneDPH.Location = New System.Drawing.Point(24, 145)
        Me.chkCenaZakaznikaVcetneDPH.Name = "chkCenaZakaznikaVcetneDPH"
        Me.chkCenaZakaznikaVcetneDPH.Size = New System.Drawing.Size(240, 20)
        Me.chkCenaZakaznikaVcetneDPH.TabIndex = 7
        Me.chkCenaZakaznikaVcetneDPH.TabStop = False
        Me.chkCenaZakaznikaVcetneDPH.Tag = "<LS:413#>"
        Me.chkCenaZakaznikaVcetneDPH.Text = "Cena zákazníka (včetně DPH)"
        '
        'chkCenaZakaznikaBezDPH
        '
        Me.chkCenaZakaznikaBezDPH.AutoTranslate = True
        Me.chkCenaZakaznikaBezDPH.Location = New System.Drawing.Point(24, 124)
        Me.chkCenaZakaznikaBezDPH.Name = "chkCenaZakaznikaBezDPH"
        Me.chkCenaZakaznikaBezDPH.Size = New System.Drawing.Size(240, 20)
        Me.chkCenaZakaznikaBezDPH.TabIndex = 6
        Me.chkCenaZakaznikaBezDPH.TabStop = False
        Me.chkCenaZakaznikaBezDPH.Tag = "<LS:412#>"
        Me.chkCenaZakaznikaBezDPH.Text = "Cena zákazníka (bez DPH)"
        '
        'chkMOCVcetneDPH
        '
        Me.chkMOCVcetneDPH.AutoTranslate = True
        Me.chkMOCVcetneDPH.Location = New System.Drawing.Point(24, 104)
        Me.chkMOCVcetneDPH.Name = "chkMOCVcetneDPH"
        Me.chkMOCVcetneDPH.Size = New System.Drawing.Size(240, 20)
        Me.chkMOCVcetneDPH.TabIndex = 5
        Me.chkMOCVcetneDPH.TabStop = False
        Me.chkMOCVcetneDPH.Tag = "<LS:411#>"
        Me.chkMOCVcetneDPH.Text = "MOC (včetně DPH)"
        '
        'chkMOCBezDPH
        '
        Me.chkMOCBezDPH.AutoTranslate = True
        Me.chkMOCBezDPH.Location = New System.Drawing.Point(24, 84)
        Me.chkMOCBezDPH.Name = "chkMOCBezDPH"
        Me.chkMOCBezDPH.Size = New System.Drawing.Size(240, 20)
        Me.chkMOCBezDPH.TabIndex = 4
        Me.chkMOCBezDPH.TabStop = False
        Me.chkMOCBezDPH.Tag = "<LS:410#>"
        Me.chkMOCBezDPH.Text = "MOC (bez DPH)"
        '
        'chkSlevy
        '
        Me.chkSlevy.AutoTranslate = True
        Me.chkSlevy.Location = New System.Drawing.Point(24, 64)
        Me.chkSlevy.Name = "chkSlevy"
        Me.chkSlevy.Size = New System.Drawing.Size(240, 20)
        Me.chkSlevy.TabIndex = 3
        Me.chkSlevy.TabStop = False
        Me.chkSlevy.Tag = "<LS:409#>"
        Me.chkSlevy.Text = "Sleva (%)"
        '
        'chkPriplatky
        '
        Me.chkPriplatky.AutoTranslate = True
        Me.chkPriplatky.Location = New System.Drawing.Point(24, 44)
        Me.chkPriplatky.Name = "chkPriplatky"
        Me.chkPriplatky.Size = New System.Drawing.Size(240, 20)
        Me.chkPriplatky.TabIndex = 2
        Me.chkPriplatky.TabStop = False
        Me.chkPriplatky.Tag = "<LS:408#>"
        Me.chkPriplatky.Text = "Příplatky bez DPH"
        '
        'chkProdejniCeny
        '
        Me.chkProdejniCeny.AutoTranslate = True
        Me.chkProdejniCeny.Location = New System.Drawing.Point(5, 22)
        Me.chkProdejniCeny.Name = "chkProdejniCeny"
        Me.chkProdejniCeny.Size = New System.Drawing.Size(240, 20)
        Me.chkProdejniCeny.TabIndex = 1
        Me.chkProdejniCeny.TabStop = False
        Me.chkProdejniCeny.Tag = "<LS:407#>"
        Me.chkProdejniCeny.Text = "Prodejní ceny"
        '
        'chkNakupniCeny
        '
        Me.chkNakupniCeny.AutoTranslate = True
        Me.chkNakupniCeny.Location = New System.Drawing.Point(5, 3)
        Me.chkNakupniCeny.Name = "chkNakupniCeny"
        Me.chkNakupniCeny.Size = New System.Drawing.Size(240, 20)
        Me.chkNakupniCeny.TabIndex = 0
        Me.chkNakupniCeny.TabStop = False
        Me.chkNakupniCeny.Tag = "<LS:406#>"
        Me.chkNakupniCeny.Text = "Nákupní cena"
        '
        'pnNoItems
        '
        Me.pnNoItems.Controls.Add(Me.UltraLabel7)
        Me.pnNoItems.Controls.Add(Me.btnAddProdukt)
        Me.pnNoItems.Location = New System.Drawing.Point(63, 181)
        Me.pnNoItems.Name = "pnNoItems"
        Me.pnNoItems.Size = New System.Drawing.Size(644, 180)
        Me.pnNoItems.TabIndex = 281
        Me.pnNoItems.Visible = False
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.FontData.Name = "Tahoma"
        Appearance31.FontData.SizeInPoints = 10.0!
        Appearance31.TextHAlignAsString = "Center"
        Me.UltraLabel7.Appearance = Appearance31
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.Location = New System.Drawing.Point(120, 70)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(404, 41)
        Me.UltraLabel7.TabIndex = 7
        Me.UltraLabel7.Tag = "<LS:414#>"
        Me.UltraLabel7.Text = "Karta skupiny aktuálně neobsahuje žádnou náhradu "
        '
        'btnAddProdukt
        '
        Me.btnAddProdukt.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnAddProdukt.AutoTranslate = True
        Me.btnAddProdukt.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnAddProdukt.Location = New System.Drawing.Point(408, 139)
        Me.btnAddProdukt.Name = "btnAddProdukt"
        Me.btnAddProdukt.ShowOutline = False
        Me.btnAddProdukt.Size = New System.Drawing.Size(116, 25)
        Me.btnAddProdukt.TabIndex = 6
        Me.btnAddProdukt.TabStop = False
        Me.btnAddProdukt.Tag = "<LS:415#>"
        Me.btnAddProdukt.Text = "Přidat náhradu"
        '
        '_ctlReplacing_Toolbars_Dock_Area_Left
        '
        Me._ctlReplacing_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlReplacing_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._ctlReplacing_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ctlReplacing_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlReplacing_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._ctlReplacing_Toolbars_Dock_Area_Left.Name = "_ctlReplacing_Toolbars_Dock_Area_Left"
        Me._ctlReplacing_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 432)
        Me._ctlReplacing_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlReplacing_Toolbars_Dock_Area_Right
        '
        Me._ctlReplacing_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlReplacing_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._ctlReplacing_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ctlReplacing_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlReplacing_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(771, 27)
        Me._ctlReplacing_Toolbars_Dock_Area_Right.Name = "_ctlReplacing_Toolbars_Dock_Area_Right"
        Me._ctlReplacing_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 432)
        Me._ctlReplacing_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlReplacing_Toolbars_Dock_Area_Top
        '
        Me._ctlReplacing_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlReplacing_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._ctlReplacing_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ctlReplacing_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlReplacing_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ctlReplacing_Toolbars_Dock_Area_Top.Name = "_ctlReplacing_Toolbars_Dock_Area_Top"
        Me._ctlReplacing_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(771, 27)
        Me._ctlReplacing_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlReplacing_Toolbars_Dock_Area_Bottom
        '
        Me._ctlReplacing_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlReplacing_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._ctlReplacing_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ctlReplacing_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlReplacing_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 459)
        Me._ctlReplacing_Toolbars_Dock_Area_Bottom.Name = "_ctlReplacing_Toolbars_Dock_Area_Bottom"
        Me._ctlReplacing_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(771, 0)
        Me._ctlReplacing_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ctlReplacing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ctlReplacing_Fill_Panel)
        Me.Controls.Add(Me._ctlReplacing_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ctlReplacing_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ctlReplacing_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._ctlReplacing_Toolbars_Dock_Area_Top)
        Me.Name = "ctlReplacing"
        Me.Size = New System.Drawing.Size(771, 459)
        CType(Me.lstReplacing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmLevels, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTools.ResumeLayout(False)
        Me.pnTools.PerformLayout()
        CType(Me.chkJenSkladem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ctlReplacing_Fill_Panel.ResumeLayout(False)
        Me.pnNastaveniCen.ResumeLayout(False)
        CType(Me.chkCenaZakaznikaVcetneDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCenaZakaznikaBezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMOCVcetneDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMOCBezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSlevy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPriplatky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkProdejniCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNakupniCeny, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnNoItems.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstReplacing As Ixleza.Controls.IListView
    Friend WithEvents nmLevels As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents pnTools As System.Windows.Forms.Panel
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents ctlReplacing_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _ctlReplacing_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlReplacing_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlReplacing_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlReplacing_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents btnCeny As Ixleza.Controls.IStandardDropdownButton
    Friend WithEvents pnNastaveniCen As System.Windows.Forms.Panel
    Friend WithEvents chkCenaZakaznikaVcetneDPH As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkCenaZakaznikaBezDPH As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkMOCVcetneDPH As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkMOCBezDPH As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkSlevy As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPriplatky As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkProdejniCeny As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkNakupniCeny As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents pnNoItems As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents btnAddProdukt As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnToBasket As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkJenSkladem As Ixleza.Controls.IStandardCheckBox


End Class
