Partial Class ctlTecDocSearchInterfaceFull
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("all")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 0")
        Dim SubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 1")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("all")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 0")
        Dim SubItemColumn4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 1")
        Dim SubItemColumn5 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("rvod")
        Dim SubItemColumn6 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("rvdo")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("all")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook2 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Find")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nahrady")
        Dim ControlContainerTool4 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("ControlContainerTool1")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Vazby")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nahrady")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KartaSkupiny")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KartaSkupiny")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nahrady")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ControlContainerTool5 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("ControlContainerTool1")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SubItemColumn9 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Vozidlo")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.lstCarManufacturers = New Ixleza.Controls.IListView()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txtHledatVyrobce = New Ixleza.Controls.ITextEditor()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.optNakladni = New Ixleza.Controls.IStandardOption()
        Me.optOsobni = New Ixleza.Controls.IStandardOption()
        Me.UltraExplorerBarContainerControl2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.lstCarModels = New Ixleza.Controls.IListView()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.txtHledatModel = New Ixleza.Controls.ITextEditor()
        Me.UltraExplorerBarContainerControl3 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.lstEngines = New Ixleza.Controls.IListView()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.txtHledatMotor = New Ixleza.Controls.ITextEditor()
        Me.UltraExplorerBarContainerControl4 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.ut_Sortimenty = New Ixleza.Controls.ITreeView()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lstHistoryByNumber = New Ixleza.Controls.IListView()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lstHistoryByCar = New Ixleza.Controls.IListView()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lstHistoyrCustomer = New Ixleza.Controls.IListView()
        Me.eBarTecDoc = New Ixleza.Controls.IExplorerBar()
        Me.pnSearchOptions = New System.Windows.Forms.Panel()
        Me.optSellerNumber = New Ixleza.Controls.IStandardOption()
        Me.optArticleNumber = New Ixleza.Controls.IStandardOption()
        Me.optComparableNumber = New Ixleza.Controls.IStandardOption()
        Me.optTradeNumber = New Ixleza.Controls.IStandardOption()
        Me.optOENumber = New Ixleza.Controls.IStandardOption()
        Me.optAnyNumber = New Ixleza.Controls.IStandardOption()
        Me.chkHledatPodobne = New Ixleza.Controls.IStandardCheckBox()
        Me.txtOemCislo = New Ixleza.Controls.ITextEditor()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.VyhledavaniTecDoc_Fill_Panel_1 = New System.Windows.Forms.Panel()
        Me.lstCustomerSPZ = New Ixleza.Controls.IListView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CtlTecDocGrid1 = New ctlTecDocGrid()
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter()
        Me.pnSelector = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.UltraSplitter2 = New Infragistics.Win.Misc.UltraSplitter()
        Me.pnHistory = New System.Windows.Forms.Panel()
        Me.btnHistory = New Ixleza.Controls.IStandardButton()
        Me.tbHistory = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.pnCustomer = New System.Windows.Forms.Panel()
        Me.btnZakHistorie = New Ixleza.Controls.IStandardDropdownButton()
        Me.ppZakHistory = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.btnZakSPZ = New Ixleza.Controls.IStandardDropdownButton()
        Me.ppZakSPZ = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.lblZakaznik = New Ixleza.Controls.ILabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.btnFindOptions = New Ixleza.Controls.IStandardDropdownButton()
        Me.ppSearchOptions = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraExplorerBarContainerControl1.SuspendLayout()
        CType(Me.lstCarManufacturers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.txtHledatVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.UltraExplorerBarContainerControl2.SuspendLayout()
        CType(Me.lstCarModels, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.txtHledatModel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBarContainerControl3.SuspendLayout()
        CType(Me.lstEngines, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.txtHledatMotor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBarContainerControl4.SuspendLayout()
        CType(Me.ut_Sortimenty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.lstHistoryByNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.lstHistoryByCar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstHistoyrCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eBarTecDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eBarTecDoc.SuspendLayout()
        Me.pnSearchOptions.SuspendLayout()
        CType(Me.chkHledatPodobne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOemCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.VyhledavaniTecDoc_Fill_Panel_1.SuspendLayout()
        CType(Me.lstCustomerSPZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnSelector.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.pnHistory.SuspendLayout()
        CType(Me.tbHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbHistory.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnCustomer.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraExplorerBarContainerControl1
        '
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.lstCarManufacturers)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.Panel6)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.Panel5)
        Me.UltraExplorerBarContainerControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl1.Name = "UltraExplorerBarContainerControl1"
        Me.UltraExplorerBarContainerControl1.Size = New System.Drawing.Size(289, 226)
        Me.UltraExplorerBarContainerControl1.TabIndex = 0
        '
        'lstCarManufacturers
        '
        Me.lstCarManufacturers.AutoTranslate = True
        Me.lstCarManufacturers.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstCarManufacturers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstCarManufacturers.ItemSettings.DefaultImage = Global.Ixleza.Tecdoc.My.Resources.Resources.Push_Right
        Me.lstCarManufacturers.Location = New System.Drawing.Point(0, 56)
        Me.lstCarManufacturers.MainColumn.Text = "Výrobce vozidla"
        Me.lstCarManufacturers.Name = "lstCarManufacturers"
        Me.lstCarManufacturers.Size = New System.Drawing.Size(289, 170)
        Me.lstCarManufacturers.TabIndex = 15
        Me.lstCarManufacturers.Text = "UltraListView1"
        Me.lstCarManufacturers.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstCarManufacturers.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstCarManufacturers.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.lstCarManufacturers.ViewSettingsDetails.FullRowSelect = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.txtHledatVyrobce)
        Me.Panel6.Controls.Add(Me.Panel2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 30)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(289, 26)
        Me.Panel6.TabIndex = 17
        '
        'txtHledatVyrobce
        '
        Appearance1.Image = Global.Ixleza.Tecdoc.My.Resources.Resources.Find_16
        Me.txtHledatVyrobce.Appearance = Appearance1
        Me.txtHledatVyrobce.AutoSize = False
        Me.txtHledatVyrobce.AutoTranslate = True
        Me.txtHledatVyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance27.BackColor = System.Drawing.Color.White
        Appearance27.BackColorDisabled = System.Drawing.Color.White
        Appearance27.BackColorDisabled2 = System.Drawing.Color.White
        Appearance27.Image = Global.Ixleza.Tecdoc.My.Resources.Resources.ClearInputButton
        Appearance27.TextHAlignAsString = "Center"
        EditorButton1.Appearance = Appearance27
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton1.Key = "all"
        EditorButton1.Text = ""
        EditorButton1.Width = 25
        Me.txtHledatVyrobce.ButtonsRight.Add(EditorButton1)
        Me.txtHledatVyrobce.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHledatVyrobce.Location = New System.Drawing.Point(0, 0)
        Me.txtHledatVyrobce.Name = "txtHledatVyrobce"
        Me.txtHledatVyrobce.NullText = "Hledání..."
        Appearance2.FontData.ItalicAsString = "True"
        Appearance2.FontData.Name = "Tahoma"
        Appearance2.ForeColor = System.Drawing.Color.Gray
        Me.txtHledatVyrobce.NullTextAppearance = Appearance2
        Me.txtHledatVyrobce.Size = New System.Drawing.Size(289, 25)
        Me.txtHledatVyrobce.TabIndex = 16
        Me.txtHledatVyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 25)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(289, 1)
        Me.Panel2.TabIndex = 17
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.Controls.Add(Me.optNakladni)
        Me.Panel5.Controls.Add(Me.optOsobni)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(10, 5, 5, 5)
        Me.Panel5.Size = New System.Drawing.Size(289, 30)
        Me.Panel5.TabIndex = 19
        '
        'optNakladni
        '
        Me.optNakladni.AutoTranslate = True
        Me.optNakladni.Dock = System.Windows.Forms.DockStyle.Left
        Me.optNakladni.Location = New System.Drawing.Point(147, 5)
        Me.optNakladni.Name = "optNakladni"
        Me.optNakladni.Size = New System.Drawing.Size(130, 20)
        Me.optNakladni.TabIndex = 1
        Me.optNakladni.Tag = "<LS:34#>"
        Me.optNakladni.Text = "Nákladní vozidla"
        Me.optNakladni.UseVisualStyleBackColor = True
        '
        'optOsobni
        '
        Me.optOsobni.AutoTranslate = True
        Me.optOsobni.Checked = True
        Me.optOsobni.Dock = System.Windows.Forms.DockStyle.Left
        Me.optOsobni.Location = New System.Drawing.Point(10, 5)
        Me.optOsobni.Name = "optOsobni"
        Me.optOsobni.Size = New System.Drawing.Size(137, 20)
        Me.optOsobni.TabIndex = 0
        Me.optOsobni.TabStop = True
        Me.optOsobni.Tag = "<LS:33#>"
        Me.optOsobni.Text = "Osobní vozidla"
        Me.optOsobni.UseVisualStyleBackColor = True
        '
        'UltraExplorerBarContainerControl2
        '
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.lstCarModels)
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.Panel7)
        Me.UltraExplorerBarContainerControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl2.Name = "UltraExplorerBarContainerControl2"
        Me.UltraExplorerBarContainerControl2.Size = New System.Drawing.Size(289, 226)
        Me.UltraExplorerBarContainerControl2.TabIndex = 1
        Me.UltraExplorerBarContainerControl2.Visible = False
        '
        'lstCarModels
        '
        Me.lstCarModels.AutoTranslate = True
        Me.lstCarModels.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstCarModels.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstCarModels.ItemSettings.DefaultImage = Global.Ixleza.Tecdoc.My.Resources.Resources.Push_Right
        Me.lstCarModels.Location = New System.Drawing.Point(0, 32)
        Me.lstCarModels.MainColumn.Text = "Model"
        Me.lstCarModels.Name = "lstCarModels"
        Me.lstCarModels.Size = New System.Drawing.Size(289, 194)
        SubItemColumn1.Key = "SubItemColumn 0"
        SubItemColumn1.Text = "Vyrobeno od"
        SubItemColumn2.Key = "SubItemColumn 1"
        SubItemColumn2.Text = "Vyrobeno do"
        Me.lstCarModels.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {SubItemColumn1, SubItemColumn2})
        Me.lstCarModels.TabIndex = 16
        Me.lstCarModels.Text = "UltraListView1"
        Me.lstCarModels.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstCarModels.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstCarModels.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.lstCarModels.ViewSettingsDetails.FullRowSelect = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.txtHledatModel)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel7.Size = New System.Drawing.Size(289, 32)
        Me.Panel7.TabIndex = 18
        '
        'txtHledatModel
        '
        Appearance11.Image = Global.Ixleza.Tecdoc.My.Resources.Resources.Find_16
        Me.txtHledatModel.Appearance = Appearance11
        Me.txtHledatModel.AutoTranslate = True
        Me.txtHledatModel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        EditorButton2.Key = "all"
        EditorButton2.Text = "Vše"
        Me.txtHledatModel.ButtonsRight.Add(EditorButton2)
        Me.txtHledatModel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHledatModel.Location = New System.Drawing.Point(5, 5)
        Me.txtHledatModel.Name = "txtHledatModel"
        Me.txtHledatModel.NullText = "Hledání..."
        Appearance8.FontData.ItalicAsString = "True"
        Appearance8.FontData.Name = "Tahoma"
        Appearance8.ForeColor = System.Drawing.Color.Gray
        Me.txtHledatModel.NullTextAppearance = Appearance8
        Me.txtHledatModel.Size = New System.Drawing.Size(279, 22)
        Me.txtHledatModel.TabIndex = 17
        Me.txtHledatModel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraExplorerBarContainerControl3
        '
        Me.UltraExplorerBarContainerControl3.Controls.Add(Me.lstEngines)
        Me.UltraExplorerBarContainerControl3.Controls.Add(Me.Panel8)
        Me.UltraExplorerBarContainerControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl3.Name = "UltraExplorerBarContainerControl3"
        Me.UltraExplorerBarContainerControl3.Size = New System.Drawing.Size(289, 226)
        Me.UltraExplorerBarContainerControl3.TabIndex = 2
        Me.UltraExplorerBarContainerControl3.Visible = False
        '
        'lstEngines
        '
        Me.lstEngines.AutoTranslate = True
        Me.lstEngines.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstEngines.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstEngines.ItemSettings.DefaultImage = Global.Ixleza.Tecdoc.My.Resources.Resources.Push_Right
        Me.lstEngines.Location = New System.Drawing.Point(0, 32)
        Me.lstEngines.MainColumn.Text = "Motor"
        Me.lstEngines.Name = "lstEngines"
        Me.lstEngines.Size = New System.Drawing.Size(289, 194)
        SubItemColumn3.Key = "SubItemColumn 0"
        SubItemColumn3.Text = "Výkon (Hp/Kw)"
        SubItemColumn3.Width = 120
        SubItemColumn4.Key = "SubItemColumn 1"
        SubItemColumn4.Text = "Kód motoru"
        SubItemColumn4.Width = 120
        SubItemColumn5.Key = "rvod"
        SubItemColumn5.Text = "r.v. od"
        SubItemColumn5.Width = 70
        SubItemColumn6.Key = "rvdo"
        SubItemColumn6.Text = "r.v. do"
        SubItemColumn6.Width = 70
        Me.lstEngines.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {SubItemColumn3, SubItemColumn4, SubItemColumn5, SubItemColumn6})
        Me.lstEngines.TabIndex = 17
        Me.lstEngines.Text = "UltraListView1"
        Me.lstEngines.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstEngines.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstEngines.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.lstEngines.ViewSettingsDetails.FullRowSelect = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.txtHledatMotor)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel8.Size = New System.Drawing.Size(289, 32)
        Me.Panel8.TabIndex = 19
        '
        'txtHledatMotor
        '
        Appearance14.Image = Global.Ixleza.Tecdoc.My.Resources.Resources.Find_16
        Me.txtHledatMotor.Appearance = Appearance14
        Me.txtHledatMotor.AutoTranslate = True
        Me.txtHledatMotor.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        EditorButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        EditorButton3.Key = "all"
        EditorButton3.Text = "Vše"
        Me.txtHledatMotor.ButtonsRight.Add(EditorButton3)
        Me.txtHledatMotor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHledatMotor.Location = New System.Drawing.Point(5, 5)
        Me.txtHledatMotor.Name = "txtHledatMotor"
        Me.txtHledatMotor.NullText = "Hledání..."
        Appearance15.FontData.ItalicAsString = "True"
        Appearance15.FontData.Name = "Tahoma"
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Me.txtHledatMotor.NullTextAppearance = Appearance15
        Me.txtHledatMotor.Size = New System.Drawing.Size(279, 22)
        Me.txtHledatMotor.TabIndex = 18
        Me.txtHledatMotor.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraExplorerBarContainerControl4
        '
        Me.UltraExplorerBarContainerControl4.Controls.Add(Me.ut_Sortimenty)
        Me.UltraExplorerBarContainerControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl4.Name = "UltraExplorerBarContainerControl4"
        Me.UltraExplorerBarContainerControl4.Size = New System.Drawing.Size(289, 226)
        Me.UltraExplorerBarContainerControl4.TabIndex = 3
        Me.UltraExplorerBarContainerControl4.Visible = False
        '
        'ut_Sortimenty
        '
        Appearance16.BorderColor = System.Drawing.Color.LightGray
        Me.ut_Sortimenty.Appearance = Appearance16
        Me.ut_Sortimenty.AutoScrollHorizontal = Infragistics.Win.DefaultableBoolean.[False]
        Me.ut_Sortimenty.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ut_Sortimenty.DisplayStyle = Infragistics.Win.UltraWinTree.UltraTreeDisplayStyle.WindowsVista
        Me.ut_Sortimenty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ut_Sortimenty.ExpansionIndicatorImageCollapsed = Global.Ixleza.Tecdoc.My.Resources.Resources.expand_16
        Me.ut_Sortimenty.ExpansionIndicatorImageExpanded = Global.Ixleza.Tecdoc.My.Resources.Resources.collapse_16
        Me.ut_Sortimenty.ExpansionIndicatorPadding = 1
        Me.ut_Sortimenty.ExpansionIndicatorSize = New System.Drawing.Size(16, 16)
        Me.ut_Sortimenty.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ut_Sortimenty.FullRowSelect = True
        Me.ut_Sortimenty.HideSelection = False
        Me.ut_Sortimenty.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ut_Sortimenty.IncludeCollapsedDescendantsOnRangeSelection = Infragistics.Win.DefaultableBoolean.[False]
        Me.ut_Sortimenty.Location = New System.Drawing.Point(0, 0)
        Me.ut_Sortimenty.Name = "ut_Sortimenty"
        Me.ut_Sortimenty.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        Override1.BorderStyleNode = Infragistics.Win.UIElementBorderStyle.None
        Override1.HotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Appearance17.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance17.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance17.FontData.UnderlineAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.RoyalBlue
        Override1.HotTrackingNodeAppearance = Appearance17
        Override1.ItemHeight = 20
        Override1.MaxLabelHeight = 20
        Appearance3.TextVAlignAsString = "Bottom"
        Override1.NodeAppearance = Appearance3
        Override1.NodeSpacingAfter = 1
        Override1.NodeSpacingBefore = 1
        Override1.NodeStyle = Infragistics.Win.UltraWinTree.NodeStyle.OptionButton
        Override1.ReserveImageSpace = Infragistics.Win.DefaultableBoolean.[False]
        Appearance28.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance28.FontData.BoldAsString = "True"
        Appearance28.FontData.Name = "Tahoma"
        Appearance28.ForeColor = System.Drawing.Color.Black
        Override1.SelectedNodeAppearance = Appearance28
        Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Override1.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnExpand
        Me.ut_Sortimenty.Override = Override1
        Me.ut_Sortimenty.Scrollable = Infragistics.Win.UltraWinTree.Scrollbar.ShowIfNeeded
        ScrollBarLook2.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.VisualStudio2005
        Me.ut_Sortimenty.ScrollBarLook = ScrollBarLook2
        Me.ut_Sortimenty.ScrollBounds = Infragistics.Win.UltraWinTree.ScrollBounds.ScrollToFill
        Me.ut_Sortimenty.Size = New System.Drawing.Size(289, 226)
        Me.ut_Sortimenty.TabIndex = 4
        Me.ut_Sortimenty.UpdateMode = Infragistics.Win.UltraWinTree.UpdateMode.OnUpdate
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.lstHistoryByNumber)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 30)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(284, 185)
        '
        'lstHistoryByNumber
        '
        Me.lstHistoryByNumber.AutoTranslate = True
        Me.lstHistoryByNumber.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstHistoryByNumber.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstHistoryByNumber.ItemSettings.DefaultImage = Global.Ixleza.Tecdoc.My.Resources.Resources.Push_Right
        Me.lstHistoryByNumber.Location = New System.Drawing.Point(0, 0)
        Me.lstHistoryByNumber.MainColumn.Text = "Položka"
        Me.lstHistoryByNumber.Name = "lstHistoryByNumber"
        Me.lstHistoryByNumber.Size = New System.Drawing.Size(284, 185)
        Me.lstHistoryByNumber.TabIndex = 27
        Me.lstHistoryByNumber.TabStop = False
        Me.lstHistoryByNumber.Text = "UltraListView1"
        Me.lstHistoryByNumber.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstHistoryByNumber.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstHistoryByNumber.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.lstHistoryByNumber.ViewSettingsDetails.FullRowSelect = True
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.lstHistoryByCar)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(284, 185)
        '
        'lstHistoryByCar
        '
        Me.lstHistoryByCar.AutoTranslate = True
        Me.lstHistoryByCar.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstHistoryByCar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstHistoryByCar.ItemSettings.DefaultImage = Global.Ixleza.Tecdoc.My.Resources.Resources.Push_Right
        Me.lstHistoryByCar.Location = New System.Drawing.Point(0, 0)
        Me.lstHistoryByCar.MainColumn.Text = "Položka"
        Me.lstHistoryByCar.Name = "lstHistoryByCar"
        Me.lstHistoryByCar.Size = New System.Drawing.Size(284, 185)
        Me.lstHistoryByCar.TabIndex = 27
        Me.lstHistoryByCar.TabStop = False
        Me.lstHistoryByCar.Text = "UltraListView1"
        Me.lstHistoryByCar.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstHistoryByCar.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstHistoryByCar.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.lstHistoryByCar.ViewSettingsDetails.FullRowSelect = True
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(284, 185)
        '
        'lstHistoyrCustomer
        '
        Appearance4.BorderColor = System.Drawing.Color.LightGray
        Me.lstHistoyrCustomer.Appearance = Appearance4
        Me.lstHistoyrCustomer.AutoTranslate = True
        Me.lstHistoyrCustomer.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lstHistoyrCustomer.ItemSettings.DefaultImage = Global.Ixleza.Tecdoc.My.Resources.Resources.Push_Right
        Me.lstHistoyrCustomer.Location = New System.Drawing.Point(667, 285)
        Me.lstHistoyrCustomer.MainColumn.Text = "Položka"
        Me.lstHistoyrCustomer.Name = "lstHistoyrCustomer"
        Me.lstHistoyrCustomer.Size = New System.Drawing.Size(288, 267)
        Me.lstHistoyrCustomer.TabIndex = 28
        Me.lstHistoyrCustomer.TabStop = False
        Me.lstHistoyrCustomer.Text = "UltraListView1"
        Me.lstHistoyrCustomer.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstHistoyrCustomer.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstHistoyrCustomer.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.lstHistoyrCustomer.ViewSettingsDetails.FullRowSelect = True
        Me.lstHistoyrCustomer.Visible = False
        '
        'eBarTecDoc
        '
        Me.eBarTecDoc.AcceptsFocus = Infragistics.Win.DefaultableBoolean.[False]
        Me.eBarTecDoc.AnimationEnabled = False
        Me.eBarTecDoc.AnimationSpeed = Infragistics.Win.UltraWinExplorerBar.AnimationSpeed.Fast
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.eBarTecDoc.Appearance = Appearance5
        Me.eBarTecDoc.AutoTranslate = True
        Me.eBarTecDoc.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.eBarTecDoc.Controls.Add(Me.UltraExplorerBarContainerControl1)
        Me.eBarTecDoc.Controls.Add(Me.UltraExplorerBarContainerControl2)
        Me.eBarTecDoc.Controls.Add(Me.UltraExplorerBarContainerControl3)
        Me.eBarTecDoc.Controls.Add(Me.UltraExplorerBarContainerControl4)
        Me.eBarTecDoc.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarGroup1.Container = Me.UltraExplorerBarContainerControl1
        UltraExplorerBarGroup1.Key = "MANU"
        UltraExplorerBarGroup1.Settings.Tag = "<LS:35#>"
        UltraExplorerBarGroup1.Text = "Výrobce vozidla"
        UltraExplorerBarGroup2.Container = Me.UltraExplorerBarContainerControl2
        UltraExplorerBarGroup2.Key = "MODEL"
        UltraExplorerBarGroup2.Settings.Tag = "<LS:36#>"
        UltraExplorerBarGroup2.Tag = "<LS:36#>"
        UltraExplorerBarGroup2.Text = "Model vozidla"
        UltraExplorerBarGroup3.Container = Me.UltraExplorerBarContainerControl3
        UltraExplorerBarGroup3.Key = "ENGINE"
        UltraExplorerBarGroup3.Settings.Tag = "<LS:37#>"
        UltraExplorerBarGroup3.Tag = "<LS:37#>"
        UltraExplorerBarGroup3.Text = "Motorizace"
        UltraExplorerBarGroup4.Container = Me.UltraExplorerBarContainerControl4
        UltraExplorerBarGroup4.Key = "TAILS"
        UltraExplorerBarGroup4.Settings.Tag = "<LS:38#>"
        UltraExplorerBarGroup4.Tag = "<LS:38#>"
        UltraExplorerBarGroup4.Text = "Skupina dílů"
        Me.eBarTecDoc.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3, UltraExplorerBarGroup4})
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance18.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalWithGlassLeft50
        Appearance18.BorderColor = System.Drawing.Color.Transparent
        Appearance18.ForeColor = System.Drawing.Color.Black
        Appearance18.TextHAlignAsString = "Left"
        Me.eBarTecDoc.GroupSettings.AppearancesSmall.HeaderAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance19.BackColor2 = System.Drawing.Color.DodgerBlue
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.BorderColor = System.Drawing.Color.RoyalBlue
        Appearance19.ForeColor = System.Drawing.Color.White
        Appearance19.Image = Global.Ixleza.Tecdoc.My.Resources.Resources.navigate_right_16
        Me.eBarTecDoc.GroupSettings.AppearancesSmall.SelectedHeaderAppearance = Appearance19
        Me.eBarTecDoc.GroupSettings.ItemAreaOuterMargins.Bottom = 0
        Me.eBarTecDoc.GroupSettings.ItemAreaOuterMargins.Left = 0
        Me.eBarTecDoc.GroupSettings.ItemAreaOuterMargins.Right = 1
        Me.eBarTecDoc.GroupSettings.ItemAreaOuterMargins.Top = 0
        Me.eBarTecDoc.GroupSettings.ShowExpansionIndicator = Infragistics.Win.DefaultableBoolean.[True]
        Me.eBarTecDoc.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        Me.eBarTecDoc.Location = New System.Drawing.Point(0, 0)
        Me.eBarTecDoc.Margins.Bottom = 0
        Me.eBarTecDoc.Margins.Left = 0
        Me.eBarTecDoc.Margins.Right = 0
        Me.eBarTecDoc.Margins.Top = 0
        Me.eBarTecDoc.Name = "eBarTecDoc"
        Me.eBarTecDoc.Size = New System.Drawing.Size(290, 316)
        Me.eBarTecDoc.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.Listbar
        Me.eBarTecDoc.TabIndex = 18
        Me.eBarTecDoc.TabStop = False
        Me.eBarTecDoc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.eBarTecDoc.ViewStyle = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.Office2007
        '
        'pnSearchOptions
        '
        Me.pnSearchOptions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnSearchOptions.Controls.Add(Me.optSellerNumber)
        Me.pnSearchOptions.Controls.Add(Me.optArticleNumber)
        Me.pnSearchOptions.Controls.Add(Me.optComparableNumber)
        Me.pnSearchOptions.Controls.Add(Me.optTradeNumber)
        Me.pnSearchOptions.Controls.Add(Me.optOENumber)
        Me.pnSearchOptions.Controls.Add(Me.optAnyNumber)
        Me.pnSearchOptions.Controls.Add(Me.chkHledatPodobne)
        Me.pnSearchOptions.Location = New System.Drawing.Point(3, 7)
        Me.pnSearchOptions.Name = "pnSearchOptions"
        Me.pnSearchOptions.Padding = New System.Windows.Forms.Padding(10)
        Me.pnSearchOptions.Size = New System.Drawing.Size(181, 173)
        Me.pnSearchOptions.TabIndex = 28
        Me.pnSearchOptions.Visible = False
        '
        'optSellerNumber
        '
        Me.optSellerNumber.AutoTranslate = True
        Me.optSellerNumber.Dock = System.Windows.Forms.DockStyle.Top
        Me.optSellerNumber.Location = New System.Drawing.Point(10, 138)
        Me.optSellerNumber.Name = "optSellerNumber"
        Me.optSellerNumber.Size = New System.Drawing.Size(159, 20)
        Me.optSellerNumber.TabIndex = 25
        Me.optSellerNumber.Tag = "<LS:59#>"
        Me.optSellerNumber.Text = "Číslo prodejce"
        Me.optSellerNumber.UseVisualStyleBackColor = True
        '
        'optArticleNumber
        '
        Me.optArticleNumber.AutoTranslate = True
        Me.optArticleNumber.Dock = System.Windows.Forms.DockStyle.Top
        Me.optArticleNumber.Location = New System.Drawing.Point(10, 118)
        Me.optArticleNumber.Name = "optArticleNumber"
        Me.optArticleNumber.Size = New System.Drawing.Size(159, 20)
        Me.optArticleNumber.TabIndex = 6
        Me.optArticleNumber.Tag = "<LS:58#>"
        Me.optArticleNumber.Text = "Číslo dílu"
        Me.optArticleNumber.UseVisualStyleBackColor = True
        '
        'optComparableNumber
        '
        Me.optComparableNumber.AutoTranslate = True
        Me.optComparableNumber.Dock = System.Windows.Forms.DockStyle.Top
        Me.optComparableNumber.Location = New System.Drawing.Point(10, 98)
        Me.optComparableNumber.Name = "optComparableNumber"
        Me.optComparableNumber.Size = New System.Drawing.Size(159, 20)
        Me.optComparableNumber.TabIndex = 5
        Me.optComparableNumber.Tag = "<LS:57#>"
        Me.optComparableNumber.Text = "Srovnatelné číslo"
        Me.optComparableNumber.UseVisualStyleBackColor = True
        '
        'optTradeNumber
        '
        Me.optTradeNumber.AutoTranslate = True
        Me.optTradeNumber.Dock = System.Windows.Forms.DockStyle.Top
        Me.optTradeNumber.Location = New System.Drawing.Point(10, 78)
        Me.optTradeNumber.Name = "optTradeNumber"
        Me.optTradeNumber.Size = New System.Drawing.Size(159, 20)
        Me.optTradeNumber.TabIndex = 4
        Me.optTradeNumber.Tag = "<LS:56#>"
        Me.optTradeNumber.Text = "Obchodní číslo"
        Me.optTradeNumber.UseVisualStyleBackColor = True
        '
        'optOENumber
        '
        Me.optOENumber.AutoTranslate = True
        Me.optOENumber.Dock = System.Windows.Forms.DockStyle.Top
        Me.optOENumber.Location = New System.Drawing.Point(10, 58)
        Me.optOENumber.Name = "optOENumber"
        Me.optOENumber.Size = New System.Drawing.Size(159, 20)
        Me.optOENumber.TabIndex = 3
        Me.optOENumber.Tag = "<LS:55#>"
        Me.optOENumber.Text = "OEM číslo"
        Me.optOENumber.UseVisualStyleBackColor = True
        '
        'optAnyNumber
        '
        Me.optAnyNumber.AutoTranslate = True
        Me.optAnyNumber.Checked = True
        Me.optAnyNumber.Dock = System.Windows.Forms.DockStyle.Top
        Me.optAnyNumber.Location = New System.Drawing.Point(10, 38)
        Me.optAnyNumber.Name = "optAnyNumber"
        Me.optAnyNumber.Size = New System.Drawing.Size(159, 20)
        Me.optAnyNumber.TabIndex = 2
        Me.optAnyNumber.TabStop = True
        Me.optAnyNumber.Tag = "<LS:54#>"
        Me.optAnyNumber.Text = "Jakékoliv číslo"
        Me.optAnyNumber.UseVisualStyleBackColor = True
        '
        'chkHledatPodobne
        '
        Me.chkHledatPodobne.AutoTranslate = True
        Me.chkHledatPodobne.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkHledatPodobne.Location = New System.Drawing.Point(10, 10)
        Me.chkHledatPodobne.Name = "chkHledatPodobne"
        Me.chkHledatPodobne.Size = New System.Drawing.Size(159, 28)
        Me.chkHledatPodobne.TabIndex = 24
        Me.chkHledatPodobne.Tag = "<LS:53#>"
        Me.chkHledatPodobne.Text = "Hledat podobná čísla"
        '
        'txtOemCislo
        '
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.FontData.Name = "Tahoma"
        Appearance20.FontData.SizeInPoints = 16.0!
        Me.txtOemCislo.Appearance = Appearance20
        Me.txtOemCislo.AutoSize = False
        Me.txtOemCislo.AutoTranslate = True
        Me.txtOemCislo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Appearance21.BackColor = System.Drawing.Color.White
        Appearance21.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Appearance21.Image = Global.Ixleza.Tecdoc.My.Resources.Resources.serach_field_16c
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance21.TextHAlignAsString = "Center"
        EditorButton5.Appearance = Appearance21
        EditorButton5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPToolbarButton
        EditorButton5.Key = "Find"
        EditorButton5.Text = "Hledat (Enter)"
        EditorButton5.Width = 80
        Me.txtOemCislo.ButtonsRight.Add(EditorButton5)
        Me.txtOemCislo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOemCislo.Location = New System.Drawing.Point(5, 5)
        Me.txtOemCislo.Name = "txtOemCislo"
        Me.txtOemCislo.NullText = "Zadejte hledané číslo..."
        Appearance22.FontData.BoldAsString = "False"
        Appearance22.FontData.ItalicAsString = "False"
        Appearance22.FontData.Name = "Tahoma"
        Appearance22.FontData.SizeInPoints = 10.0!
        Appearance22.ForeColor = System.Drawing.Color.DarkGray
        Appearance22.TextHAlignAsString = "Left"
        Appearance22.TextVAlignAsString = "Bottom"
        Me.txtOemCislo.NullTextAppearance = Appearance22
        Me.txtOemCislo.Size = New System.Drawing.Size(282, 39)
        Me.txtOemCislo.TabIndex = 21
        Me.txtOemCislo.UseAppStyling = False
        Me.txtOemCislo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool19, ControlContainerTool4})
        UltraToolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
        UltraToolbar1.Text = "UltraToolbar1"
        UltraToolbar1.Visible = False
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance31.Image = Global.Ixleza.Tecdoc.My.Resources.Resources.Shortcut_16
        PopupMenuTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance31
        PopupMenuTool3.SharedPropsInternal.Caption = "Vazby"
        PopupMenuTool3.SharedPropsInternal.Tag = "<LS:77#>"
        ButtonTool17.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool22, ButtonTool17})
        Appearance29.Image = Global.Ixleza.Tecdoc.My.Resources.Resources.Shortcut_16
        ButtonTool14.SharedPropsInternal.AppearancesSmall.Appearance = Appearance29
        ButtonTool14.SharedPropsInternal.Caption = "Karta produktu (skupina)"
        ButtonTool14.SharedPropsInternal.Tag = "<LS:78#>"
        Appearance32.Image = Global.Ixleza.Tecdoc.My.Resources.Resources.Find_16
        ButtonTool20.SharedPropsInternal.AppearancesSmall.Appearance = Appearance32
        ButtonTool20.SharedPropsInternal.Caption = "Hledat náhrady"
        ButtonTool20.SharedPropsInternal.Tag = "<LS:79#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool3, ButtonTool14, ButtonTool20, ControlContainerTool5})
        '
        'VyhledavaniTecDoc_Fill_Panel_1
        '
        Me.VyhledavaniTecDoc_Fill_Panel_1.Controls.Add(Me.lstHistoyrCustomer)
        Me.VyhledavaniTecDoc_Fill_Panel_1.Controls.Add(Me.lstCustomerSPZ)
        Me.VyhledavaniTecDoc_Fill_Panel_1.Controls.Add(Me.Panel1)
        Me.VyhledavaniTecDoc_Fill_Panel_1.Controls.Add(Me.CtlTecDocGrid1)
        Me.VyhledavaniTecDoc_Fill_Panel_1.Controls.Add(Me.UltraSplitter1)
        Me.VyhledavaniTecDoc_Fill_Panel_1.Controls.Add(Me.pnSelector)
        Me.VyhledavaniTecDoc_Fill_Panel_1.Controls.Add(Me.Panel3)
        Me.VyhledavaniTecDoc_Fill_Panel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.VyhledavaniTecDoc_Fill_Panel_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VyhledavaniTecDoc_Fill_Panel_1.Location = New System.Drawing.Point(0, 0)
        Me.VyhledavaniTecDoc_Fill_Panel_1.Name = "VyhledavaniTecDoc_Fill_Panel_1"
        Me.VyhledavaniTecDoc_Fill_Panel_1.Size = New System.Drawing.Size(1238, 591)
        Me.VyhledavaniTecDoc_Fill_Panel_1.TabIndex = 0
        '
        'lstCustomerSPZ
        '
        Appearance23.BorderColor = System.Drawing.Color.LightGray
        Me.lstCustomerSPZ.Appearance = Appearance23
        Me.lstCustomerSPZ.AutoTranslate = True
        Me.lstCustomerSPZ.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lstCustomerSPZ.ItemSettings.DefaultImage = Global.Ixleza.Tecdoc.My.Resources.Resources.Push_Right
        Me.lstCustomerSPZ.Location = New System.Drawing.Point(372, 285)
        Appearance24.FontData.BoldAsString = "True"
        Me.lstCustomerSPZ.MainColumn.ItemAppearance = Appearance24
        Me.lstCustomerSPZ.MainColumn.Key = "SPZ"
        Me.lstCustomerSPZ.MainColumn.Text = "SPZ"
        Me.lstCustomerSPZ.MainColumn.Width = 60
        Me.lstCustomerSPZ.Name = "lstCustomerSPZ"
        Me.lstCustomerSPZ.Size = New System.Drawing.Size(523, 214)
        SubItemColumn9.Key = "Vozidlo"
        SubItemColumn9.Width = 250
        Me.lstCustomerSPZ.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {SubItemColumn9})
        Me.lstCustomerSPZ.TabIndex = 41
        Me.lstCustomerSPZ.TabStop = False
        Me.lstCustomerSPZ.Text = "UltraListView1"
        Me.lstCustomerSPZ.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstCustomerSPZ.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstCustomerSPZ.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.lstCustomerSPZ.ViewSettingsDetails.FullRowSelect = True
        Me.lstCustomerSPZ.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pnSearchOptions)
        Me.Panel1.Location = New System.Drawing.Point(754, 107)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(201, 194)
        Me.Panel1.TabIndex = 40
        Me.Panel1.Visible = False
        '
        'CtlTecDocGrid1
        '
        Me.CtlTecDocGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlTecDocGrid1.Location = New System.Drawing.Point(291, 50)
        Me.CtlTecDocGrid1.Name = "CtlTecDocGrid1"
        Me.CtlTecDocGrid1.Size = New System.Drawing.Size(947, 541)
        Me.CtlTecDocGrid1.TabIndex = 26
        '
        'UltraSplitter1
        '
        Appearance25.BackColor = System.Drawing.Color.Silver
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraSplitter1.Appearance = Appearance25
        Me.UltraSplitter1.BackColor = System.Drawing.Color.Silver
        Me.UltraSplitter1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraSplitter1.Location = New System.Drawing.Point(290, 50)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 0
        Me.UltraSplitter1.Size = New System.Drawing.Size(1, 541)
        Me.UltraSplitter1.TabIndex = 37
        '
        'pnSelector
        '
        Me.pnSelector.Controls.Add(Me.Panel11)
        Me.pnSelector.Controls.Add(Me.UltraSplitter2)
        Me.pnSelector.Controls.Add(Me.pnHistory)
        Me.pnSelector.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnSelector.Location = New System.Drawing.Point(0, 50)
        Me.pnSelector.Name = "pnSelector"
        Me.pnSelector.Size = New System.Drawing.Size(290, 541)
        Me.pnSelector.TabIndex = 39
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.eBarTecDoc)
        Me.Panel11.Controls.Add(Me.Panel10)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(290, 317)
        Me.Panel11.TabIndex = 40
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel10.Location = New System.Drawing.Point(0, 316)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(290, 1)
        Me.Panel10.TabIndex = 40
        '
        'UltraSplitter2
        '
        Appearance26.BackColor = System.Drawing.SystemColors.Control
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraSplitter2.Appearance = Appearance26
        Me.UltraSplitter2.BackColor = System.Drawing.SystemColors.Control
        Me.UltraSplitter2.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.BackColor2 = System.Drawing.Color.Transparent
        Me.UltraSplitter2.ButtonAppearance = Appearance10
        Me.UltraSplitter2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraSplitter2.Location = New System.Drawing.Point(0, 317)
        Me.UltraSplitter2.Name = "UltraSplitter2"
        Me.UltraSplitter2.RestoreExtent = 200
        Me.UltraSplitter2.Size = New System.Drawing.Size(290, 4)
        Me.UltraSplitter2.TabIndex = 38
        '
        'pnHistory
        '
        Me.pnHistory.Controls.Add(Me.btnHistory)
        Me.pnHistory.Controls.Add(Me.tbHistory)
        Me.pnHistory.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnHistory.Location = New System.Drawing.Point(0, 321)
        Me.pnHistory.Name = "pnHistory"
        Me.pnHistory.Padding = New System.Windows.Forms.Padding(2)
        Me.pnHistory.Size = New System.Drawing.Size(290, 220)
        Me.pnHistory.TabIndex = 20
        '
        'btnHistory
        '
        Me.btnHistory.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance30.Image = Global.Ixleza.Tecdoc.My.Resources.Resources.navigate_down_16
        Appearance30.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance30.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnHistory.Appearance = Appearance30
        Me.btnHistory.AutoTranslate = True
        Me.btnHistory.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnHistory.Location = New System.Drawing.Point(258, 0)
        Me.btnHistory.Name = "btnHistory"
        Me.btnHistory.ShowFocusRect = False
        Me.btnHistory.ShowOutline = False
        Me.btnHistory.Size = New System.Drawing.Size(28, 26)
        Me.btnHistory.TabIndex = 0
        Me.btnHistory.TabStop = False
        Me.btnHistory.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbHistory
        '
        Me.tbHistory.AccessibleName = ""
        Appearance35.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance35.BackColor2 = System.Drawing.Color.White
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37
        Appearance35.BorderColor = System.Drawing.Color.DarkGray
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.FontData.Name = "Tahoma"
        Me.tbHistory.ActiveTabAppearance = Appearance35
        Appearance33.BackColor = System.Drawing.SystemColors.Control
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Me.tbHistory.Appearance = Appearance33
        Me.tbHistory.AutoTranslate = True
        Appearance36.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance36.BorderColor = System.Drawing.Color.DarkGray
        Me.tbHistory.ClientAreaAppearance = Appearance36
        Me.tbHistory.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbHistory.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbHistory.Controls.Add(Me.UltraTabPageControl6)
        Me.tbHistory.Controls.Add(Me.UltraTabPageControl8)
        Me.tbHistory.Controls.Add(Me.UltraTabPageControl1)
        Me.tbHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbHistory.ImageSize = New System.Drawing.Size(24, 24)
        Me.tbHistory.Location = New System.Drawing.Point(2, 2)
        Me.tbHistory.Name = "tbHistory"
        Me.tbHistory.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbHistory.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbHistory.Size = New System.Drawing.Size(286, 216)
        Me.tbHistory.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbHistory.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbHistory.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Appearance34.BackColor = System.Drawing.SystemColors.Control
        Me.tbHistory.TabHeaderAreaAppearance = Appearance34
        Me.tbHistory.TabIndex = 343
        Me.tbHistory.TabPadding = New System.Drawing.Size(2, 2)
        Appearance12.Image = Global.Ixleza.Tecdoc.My.Resources.Resources.history_24
        UltraTab3.Appearance = Appearance12
        UltraTab3.Key = "HomePage"
        UltraTab3.TabPage = Me.UltraTabPageControl6
        UltraTab3.Text = "Čísla"
        Appearance13.Image = Global.Ixleza.Tecdoc.My.Resources.Resources.history_24
        UltraTab4.Appearance = Appearance13
        UltraTab4.Key = "Manager"
        UltraTab4.TabPage = Me.UltraTabPageControl8
        UltraTab4.Text = "Vozidla"
        Appearance39.Image = Global.Ixleza.Tecdoc.My.Resources.Resources.user_blue_24
        UltraTab6.Appearance = Appearance39
        UltraTab6.Key = "ZAK"
        UltraTab6.TabPage = Me.UltraTabPageControl1
        UltraTab6.Text = "Zákazník"
        UltraTab6.Visible = False
        Me.tbHistory.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4, UltraTab6})
        Me.tbHistory.TabStop = False
        Me.tbHistory.UseAppStyling = False
        Me.tbHistory.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbHistory.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(284, 185)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.pnCustomer)
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Controls.Add(Me.Panel9)
        Me.Panel3.Controls.Add(Me.UltraLabel2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1238, 50)
        Me.Panel3.TabIndex = 38
        '
        'pnCustomer
        '
        Me.pnCustomer.BackColor = System.Drawing.Color.White
        Me.pnCustomer.Controls.Add(Me.btnZakHistorie)
        Me.pnCustomer.Controls.Add(Me.btnZakSPZ)
        Me.pnCustomer.Controls.Add(Me.Panel13)
        Me.pnCustomer.Controls.Add(Me.lblZakaznik)
        Me.pnCustomer.Controls.Add(Me.Panel4)
        Me.pnCustomer.Controls.Add(Me.Panel12)
        Me.pnCustomer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnCustomer.Location = New System.Drawing.Point(366, 0)
        Me.pnCustomer.Name = "pnCustomer"
        Me.pnCustomer.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.pnCustomer.Size = New System.Drawing.Size(822, 49)
        Me.pnCustomer.TabIndex = 42
        '
        'btnZakHistorie
        '
        Appearance6.ForeColor = System.Drawing.Color.DimGray
        Appearance6.TextVAlignAsString = "Middle"
        Me.btnZakHistorie.Appearance = Appearance6
        Me.btnZakHistorie.AutoSize = True
        Me.btnZakHistorie.AutoTranslate = False
        Me.btnZakHistorie.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.btnZakHistorie.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnZakHistorie.Dock = System.Windows.Forms.DockStyle.Left
        Appearance9.FontData.UnderlineAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btnZakHistorie.HotTrackAppearance = Appearance9
        Me.btnZakHistorie.Location = New System.Drawing.Point(94, 27)
        Me.btnZakHistorie.Name = "btnZakHistorie"
        Me.btnZakHistorie.PopupItemKey = "lstHistoyrCustomer"
        Me.btnZakHistorie.PopupItemProvider = Me.ppZakHistory
        Me.btnZakHistorie.ShowFocusRect = False
        Me.btnZakHistorie.ShowOutline = False
        Me.btnZakHistorie.Size = New System.Drawing.Size(95, 18)
        Me.btnZakHistorie.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.btnZakHistorie.TabIndex = 25
        Me.btnZakHistorie.TabStop = False
        Me.btnZakHistorie.Text = "Historie hledání"
        Me.btnZakHistorie.UseAppStyling = False
        Me.btnZakHistorie.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnZakHistorie.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ppZakHistory
        '
        Me.ppZakHistory.PopupControl = Me.lstHistoyrCustomer
        '
        'btnZakSPZ
        '
        Appearance42.ForeColor = System.Drawing.Color.DimGray
        Appearance42.TextVAlignAsString = "Middle"
        Me.btnZakSPZ.Appearance = Appearance42
        Me.btnZakSPZ.AutoSize = True
        Me.btnZakSPZ.AutoTranslate = False
        Me.btnZakSPZ.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.btnZakSPZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnZakSPZ.Dock = System.Windows.Forms.DockStyle.Left
        Appearance43.FontData.UnderlineAsString = "True"
        Appearance43.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btnZakSPZ.HotTrackAppearance = Appearance43
        Me.btnZakSPZ.Location = New System.Drawing.Point(10, 27)
        Me.btnZakSPZ.Name = "btnZakSPZ"
        Me.btnZakSPZ.PopupItemKey = "lstCustomerSPZ"
        Me.btnZakSPZ.PopupItemProvider = Me.ppZakSPZ
        Me.btnZakSPZ.ShowFocusRect = False
        Me.btnZakSPZ.ShowOutline = False
        Me.btnZakSPZ.Size = New System.Drawing.Size(84, 18)
        Me.btnZakSPZ.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.btnZakSPZ.TabIndex = 24
        Me.btnZakSPZ.TabStop = False
        Me.btnZakSPZ.Text = "Uložené SPZ"
        Me.btnZakSPZ.UseAppStyling = False
        Me.btnZakSPZ.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnZakSPZ.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ppZakSPZ
        '
        Me.ppZakSPZ.PopupControl = Me.lstCustomerSPZ
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(10, 26)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(810, 1)
        Me.Panel13.TabIndex = 41
        '
        'lblZakaznik
        '
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.BorderColor2 = System.Drawing.Color.Silver
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.SizeInPoints = 12.0!
        Appearance7.Image = Global.Ixleza.Tecdoc.My.Resources.Resources._1_001
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblZakaznik.Appearance = Appearance7
        Me.lblZakaznik.AutoTranslate = False
        Me.lblZakaznik.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblZakaznik.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblZakaznik.Location = New System.Drawing.Point(10, 4)
        Me.lblZakaznik.Name = "lblZakaznik"
        Me.lblZakaznik.Size = New System.Drawing.Size(810, 22)
        Me.lblZakaznik.TabIndex = 4
        Me.lblZakaznik.Text = "Zákazník"
        Me.lblZakaznik.WrapText = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(5, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(5, 41)
        Me.Panel4.TabIndex = 43
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Silver
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel12.Location = New System.Drawing.Point(2, 4)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(3, 41)
        Me.Panel12.TabIndex = 44
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox1.Image = Global.Ixleza.Tecdoc.My.Resources.Resources.tecdoc_cube
        Me.PictureBox1.Location = New System.Drawing.Point(1188, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 49)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 44
        Me.PictureBox1.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.Controls.Add(Me.txtOemCislo)
        Me.Panel9.Controls.Add(Me.Panel14)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel9.Size = New System.Drawing.Size(366, 49)
        Me.Panel9.TabIndex = 25
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.btnFindOptions)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel14.Location = New System.Drawing.Point(287, 5)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(74, 39)
        Me.Panel14.TabIndex = 24
        '
        'btnFindOptions
        '
        Appearance37.BorderColor = System.Drawing.Color.White
        Appearance37.TextVAlignAsString = "Bottom"
        Me.btnFindOptions.Appearance = Appearance37
        Me.btnFindOptions.AutoSize = True
        Me.btnFindOptions.AutoTranslate = False
        Me.btnFindOptions.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnFindOptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFindOptions.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance38.FontData.UnderlineAsString = "True"
        Appearance38.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btnFindOptions.HotTrackAppearance = Appearance38
        Me.btnFindOptions.Location = New System.Drawing.Point(0, 23)
        Me.btnFindOptions.Name = "btnFindOptions"
        Me.btnFindOptions.PopupItemKey = "pnSearchOptions"
        Me.btnFindOptions.PopupItemProvider = Me.ppSearchOptions
        Me.btnFindOptions.ShowFocusRect = False
        Me.btnFindOptions.ShowOutline = False
        Me.btnFindOptions.Size = New System.Drawing.Size(74, 16)
        Me.btnFindOptions.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.btnFindOptions.TabIndex = 23
        Me.btnFindOptions.TabStop = False
        Me.btnFindOptions.Text = "Možnosti"
        Me.btnFindOptions.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFindOptions.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ppSearchOptions
        '
        Me.ppSearchOptions.PopupControl = Me.pnSearchOptions
        '
        'UltraLabel2
        '
        Appearance40.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance40.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel2.Appearance = Appearance40
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 49)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(1238, 1)
        Me.UltraLabel2.TabIndex = 43
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ctlTecDocSearchInterfaceFull
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.VyhledavaniTecDoc_Fill_Panel_1)
        Me.Name = "ctlTecDocSearchInterfaceFull"
        Me.Size = New System.Drawing.Size(1238, 591)
        Me.UltraExplorerBarContainerControl1.ResumeLayout(False)
        CType(Me.lstCarManufacturers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.txtHledatVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.UltraExplorerBarContainerControl2.ResumeLayout(False)
        CType(Me.lstCarModels, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.txtHledatModel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBarContainerControl3.ResumeLayout(False)
        CType(Me.lstEngines, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.txtHledatMotor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBarContainerControl4.ResumeLayout(False)
        CType(Me.ut_Sortimenty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.lstHistoryByNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.lstHistoryByCar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstHistoyrCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eBarTecDoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eBarTecDoc.ResumeLayout(False)
        Me.pnSearchOptions.ResumeLayout(False)
        CType(Me.chkHledatPodobne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOemCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.VyhledavaniTecDoc_Fill_Panel_1.ResumeLayout(False)
        CType(Me.lstCustomerSPZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.pnSelector.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.pnHistory.ResumeLayout(False)
        CType(Me.tbHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbHistory.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.pnCustomer.ResumeLayout(False)
        Me.pnCustomer.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
