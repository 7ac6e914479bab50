<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUhradaParagonu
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
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("clear")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ControlContainerTool4 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Hledaní")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("springer")
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim ColumnSet1 As Infragistics.Win.UltraWinTree.UltraTreeColumnSet = New Infragistics.Win.UltraWinTree.UltraTreeColumnSet()
        Dim Column1 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Column2 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Column3 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Column7 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Column20 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Column21 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Column17 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Column5 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Column29 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Column30 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Column22 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Column18 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Node5 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim Node6 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim Node4 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim Node2 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim Node3 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUhradaParagonu))
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonToolSelectAll As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SelectAll")
        Dim ButtonToolDeselectAll As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeselectAll")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ViewJenRozvoz", "")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("FilterDriver")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ButtonChangeDriver")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ButtonTiskRovoz")
        Dim ControlContainerTool3 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("DaysBefore")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Faktura")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paragon")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Faktura")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paragon")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SelectAll")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeselectAll")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Hledaní")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("springer")
        Dim ControlContainerTool5 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("DaysBefore")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ViewJenRozvoz", "")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ButtonTiskRovoz")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupControlContainerTool2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("FilterDriver")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ButtonChangeDriver")
        Dim Appearance3D22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1D4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3D23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.chkVydej = New Ixleza.Controls.IStandardCheckBox
        Me.FrmFakturace_Fill_Panel = New System.Windows.Forms.Panel
        Me.txtSearch = New Ixleza.Controls.ITextEditor
        Me.lstDriver = New Ixleza.Controls.IListView
        Me.treeFakturace = New Ixleza.Controls.ITreeView
        Me.pnDays = New System.Windows.Forms.Panel
        Me.tbStari_Doklady = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.lblDnyDoklady = New Ixleza.Controls.ILabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.lblkUhrade = New Ixleza.Controls.ILabel
        Me.lblMena = New Ixleza.Controls.ILabel
        Me.ImgInfo = New System.Windows.Forms.PictureBox
        Me.CtlMincovka1 = New IxleZa.Pokladna.ctlMincovka
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraComboRozvozce = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.btnStornovat = New Ixleza.Controls.IStandardButton
        Me.btnParagon = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.IxlezaCaptionForm1 = New Core.IxlezaCaptionForm
        CType(Me.chkVydej, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmFakturace_Fill_Panel.SuspendLayout()
        CType(Me.txtSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstDriver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.treeFakturace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDays.SuspendLayout()
        CType(Me.tbStari_Doklady, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.ImgInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.UltraComboRozvozce, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkVydej
        '
        Me.chkVydej.AutoTranslate = True
        Me.chkVydej.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkVydej.Location = New System.Drawing.Point(846, 168)
        Me.chkVydej.Name = "chkVydej"
        Me.chkVydej.Size = New System.Drawing.Size(21, 20)
        Me.chkVydej.TabIndex = 244
        Me.chkVydej.Visible = False
        '
        'FrmFakturace_Fill_Panel
        '
        Me.FrmFakturace_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.FrmFakturace_Fill_Panel.Controls.Add(Me.txtSearch)
        Me.FrmFakturace_Fill_Panel.Controls.Add(Me.lstDriver)
        Me.FrmFakturace_Fill_Panel.Controls.Add(Me.treeFakturace)
        Me.FrmFakturace_Fill_Panel.Controls.Add(Me.pnDays)
        Me.FrmFakturace_Fill_Panel.Controls.Add(Me.Panel1)
        Me.FrmFakturace_Fill_Panel.Controls.Add(Me.chkVydej)
        Me.FrmFakturace_Fill_Panel.Controls.Add(Me.ImgInfo)
        Me.FrmFakturace_Fill_Panel.Controls.Add(Me.CtlMincovka1)
        Me.FrmFakturace_Fill_Panel.Controls.Add(Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Left)
        Me.FrmFakturace_Fill_Panel.Controls.Add(Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Right)
        Me.FrmFakturace_Fill_Panel.Controls.Add(Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Bottom)
        Me.FrmFakturace_Fill_Panel.Controls.Add(Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Top)
        Me.FrmFakturace_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmFakturace_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmFakturace_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmFakturace_Fill_Panel.Name = "FrmFakturace_Fill_Panel"
        Me.FrmFakturace_Fill_Panel.Size = New System.Drawing.Size(1128, 528)
        Me.FrmFakturace_Fill_Panel.TabIndex = 436
        '
        'txtSearch
        '
        Appearance17.BorderColor = System.Drawing.Color.LightGray
        Me.txtSearch.Appearance = Appearance17
        Me.txtSearch.AutoSize = False
        Me.txtSearch.AutoTranslate = True
        Me.txtSearch.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Appearance18.BackColor = System.Drawing.Color.White
        Appearance18.FontData.Name = "Webdings"
        Appearance18.Image = Global.IxleZa.Vydej.My.Resources.Resources.ClearInputButton
        Appearance18.TextHAlignAsString = "Center"
        Appearance18.TextVAlignAsString = "Middle"
        EditorButton1.Appearance = Appearance18
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        EditorButton1.Key = "clear"
        EditorButton1.Text = " "
        EditorButton1.Visible = False
        Me.txtSearch.ButtonsRight.Add(EditorButton1)
        Me.txtSearch.Location = New System.Drawing.Point(189, 152)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.NullText = "Zadejte hledaný text..."
        Appearance19.ForeColor = System.Drawing.Color.DarkGray
        Appearance19.Image = Global.IxleZa.Vydej.My.Resources.Resources.serach_field_16d
        Me.txtSearch.NullTextAppearance = Appearance19
        Me.txtSearch.Size = New System.Drawing.Size(229, 23)
        Me.txtSearch.TabIndex = 439
        Me.txtSearch.Tag = "main_menu_search"
        Me.txtSearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.txtSearch.Visible = False
        '
        'lstDriver
        '
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.lstDriver.Appearance = Appearance21
        Me.lstDriver.AutoTranslate = True
        Me.lstDriver.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lstDriver.Location = New System.Drawing.Point(413, 117)
        Me.lstDriver.MainColumn.Text = "Filtrovat řidiče"
        Me.lstDriver.Name = "lstDriver"
        Me.lstDriver.Size = New System.Drawing.Size(269, 274)
        Me.lstDriver.TabIndex = 459
        Me.lstDriver.Text = "IListView1"
        Me.lstDriver.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstDriver.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstDriver.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ExtendLastColumn
        Me.lstDriver.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Appearance22.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance22.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance22.BorderColor = System.Drawing.Color.Transparent
        Appearance22.BorderColor2 = System.Drawing.Color.Transparent
        Appearance22.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.lstDriver.ViewSettingsDetails.ColumnHeaderAppearance = Appearance22
        Me.lstDriver.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Me.lstDriver.ViewSettingsList.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstDriver.Visible = False
        '
        'treeFakturace
        '
        Me.treeFakturace.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.treeFakturace.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns
        Me.treeFakturace.ColumnSettings.AutoGenerateColumnSets = False
        Me.treeFakturace.ColumnSettings.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance23.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.treeFakturace.ColumnSettings.CellAppearance = Appearance23
        Me.treeFakturace.ColumnSettings.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.treeFakturace.ColumnSettings.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.Bottom
        Me.treeFakturace.ColumnSettings.LabelStyle = Infragistics.Win.UltraWinTree.NodeLayoutLabelStyle.Separate
        Column1.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Full
        Column1.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Column1.CellAppearance = Appearance2
        Column1.DataType = GetType(Integer)
        Column1.EditorComponent = Me.chkVydej
        Column1.Key = "Uhradit"
        Column1.Text = " "
        Column2.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Column2.Key = "typdokladu"
        Column2.LayoutInfo.PreferredCellSize = New System.Drawing.Size(35, 0)
        Column2.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(35, 0)
        Column2.Text = "Typ"
        Column3.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.ReadOnly
        Column3.AutoSizeMode = Infragistics.Win.UltraWinTree.ColumnAutoSizeMode.AllNodes
        Column3.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Column3.Key = "cislo"
        Column3.LayoutInfo.AllowCellSizing = Infragistics.Win.UltraWinTree.LayoutSizing.Horizontal
        Column3.LayoutInfo.AllowLabelSizing = Infragistics.Win.UltraWinTree.LayoutSizing.Horizontal
        Column3.LayoutInfo.PreferredCellSize = New System.Drawing.Size(80, 0)
        Column3.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(80, 0)
        Column3.Text = "Číslo dokladu"
        Column7.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.ReadOnly
        Column7.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Column7.DataType = GetType(Date)
        Column7.Format = "dd.MM.yy HH:mm"
        Column7.Key = "datum"
        Column7.LayoutInfo.PreferredCellSize = New System.Drawing.Size(80, 0)
        Column7.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(80, 0)
        Column7.LayoutInfo.SpanX = 2
        Column7.LayoutInfo.SpanY = 2
        Column7.Text = "Datum vystavení"
        Column20.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.ReadOnly
        Column20.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Column20.Key = "odberatel"
        Column20.LayoutInfo.PreferredCellSize = New System.Drawing.Size(180, 0)
        Column20.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(180, 0)
        Column20.Text = "Odběratel"
        Column21.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Column21.Key = "doprava"
        Column21.LayoutInfo.PreferredCellSize = New System.Drawing.Size(110, 0)
        Column21.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(110, 0)
        Column21.Text = "Doprava/trasa"
        Column17.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.ReadOnly
        Column17.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Column17.Key = "Ridic"
        Column17.LayoutInfo.PreferredCellSize = New System.Drawing.Size(110, 0)
        Column17.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(110, 0)
        Column17.SortType = Infragistics.Win.UltraWinTree.SortType.Ascending
        Column17.Text = "Rozvozce"
        Column5.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.TextHAlignAsString = "Right"
        Column5.CellAppearance = Appearance3
        Column5.DataType = GetType(Decimal)
        Column5.Format = "# ### ##0.00"
        Column5.Key = "castka"
        Column5.LayoutInfo.PreferredCellSize = New System.Drawing.Size(80, 0)
        Column5.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(80, 0)
        Column5.Text = "Částka"
        Column30.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Column30.Key = "mena"
        Column30.LayoutInfo.PreferredCellSize = New System.Drawing.Size(44, 18)
        Column30.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(44, 0)
        Column30.Text = "Měna"
        Column22.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.TextHAlignAsString = "Right"
        Column22.CellAppearance = Appearance1
        Column22.DataType = GetType(Decimal)
        Column22.Format = "# ### ##0.00"
        Column22.Key = "castka_cizi"
        Column22.Text = "Částka (cizí)"
        Column18.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Column18.Key = "mena_cizi"
        Column18.LayoutInfo.PreferredCellSize = New System.Drawing.Size(79, 18)
        Column18.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(79, 0)
        Column18.Text = "Měna (cizí)"
        ColumnSet1.Columns.Add(Column1)
        ColumnSet1.Columns.Add(Column2)
        ColumnSet1.Columns.Add(Column3)
        ColumnSet1.Columns.Add(Column7)
        ColumnSet1.Columns.Add(Column20)
        ColumnSet1.Columns.Add(Column21)
        ColumnSet1.Columns.Add(Column17)
        ColumnSet1.Columns.Add(Column5)
        ColumnSet1.Columns.Add(Column30)
        ColumnSet1.Columns.Add(Column22)
        ColumnSet1.Columns.Add(Column18)
        ColumnSet1.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        ColumnSet1.LabelStyle = Infragistics.Win.UltraWinTree.NodeLayoutLabelStyle.Separate
        Me.treeFakturace.ColumnSettings.RootColumnSet = ColumnSet1
        Me.treeFakturace.DisplayStyle = Infragistics.Win.UltraWinTree.UltraTreeDisplayStyle.WindowsVista
        Me.treeFakturace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeFakturace.FullRowSelect = True
        Me.treeFakturace.HideExpansionIndicators = Infragistics.Win.UltraWinTree.HideExpansionIndicators.Always
        Me.treeFakturace.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.treeFakturace.Indent = 15
        Me.treeFakturace.Location = New System.Drawing.Point(0, 28)
        Me.treeFakturace.Name = "treeFakturace"
        Me.treeFakturace.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        Me.treeFakturace.NodeConnectorStyle = Infragistics.Win.UltraWinTree.NodeConnectorStyle.Dotted
        Node5.Text = ""
        Node4.Text = ""
        Node2.Text = ""
        Node3.Text = ""
        Node6.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {Node4, Node2, Node3})
        Node6.Text = ""
        Me.treeFakturace.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {Node5, Node6})
        Override1.CellClickAction = Infragistics.Win.UltraWinTree.CellClickAction.ActivateCell
        Override1.LabelEdit = Infragistics.Win.DefaultableBoolean.[False]
        Override1.ReserveCheckBoxSpace = Infragistics.Win.DefaultableBoolean.[False]
        Override1.ReserveImageSpace = Infragistics.Win.DefaultableBoolean.[False]
        Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.[Single]
        Override1.ShowColumns = Infragistics.Win.DefaultableBoolean.[True]
        Override1.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnExpand
        Me.treeFakturace.Override = Override1
        Me.treeFakturace.Size = New System.Drawing.Size(854, 453)
        Me.treeFakturace.TabIndex = 435
        Me.treeFakturace.UpdateMode = Infragistics.Win.UltraWinTree.UpdateMode.OnNodeChange
        Me.treeFakturace.UseAppStyling = False
        Me.treeFakturace.ViewStyle = Infragistics.Win.UltraWinTree.ViewStyle.OutlookExpress
        '
        'pnDays
        '
        Me.pnDays.BackColor = System.Drawing.Color.Transparent
        Me.pnDays.Controls.Add(Me.tbStari_Doklady)
        Me.pnDays.Controls.Add(Me.lblDnyDoklady)
        Me.pnDays.Location = New System.Drawing.Point(190, 243)
        Me.pnDays.Name = "pnDays"
        Me.pnDays.Size = New System.Drawing.Size(173, 27)
        Me.pnDays.TabIndex = 449
        Me.pnDays.Visible = False
        '
        'tbStari_Doklady
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.BackColor2 = System.Drawing.Color.Transparent
        Me.tbStari_Doklady.Appearance = Appearance8
        Me.tbStari_Doklady.AutoSize = False
        Me.tbStari_Doklady.BackColor = System.Drawing.Color.Transparent
        Me.tbStari_Doklady.BackColorInternal = System.Drawing.Color.Transparent
        Me.tbStari_Doklady.ButtonSettings.ButtonLocation = Infragistics.Win.UltraWinEditors.TrackBarButtonLocation.BothSides
        Me.tbStari_Doklady.ButtonSettings.ButtonSpacing = 0
        Me.tbStari_Doklady.ButtonSettings.ShowIncrementButtons = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbStari_Doklady.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbStari_Doklady.LargeChange = 30
        Me.tbStari_Doklady.Location = New System.Drawing.Point(0, 0)
        Me.tbStari_Doklady.MaxValue = 365
        Me.tbStari_Doklady.MidpointSettings.Extent = 10
        Me.tbStari_Doklady.MidpointSettings.Location = Infragistics.Win.UltraWinEditors.TickmarkLocation.Inside
        Me.tbStari_Doklady.MidpointSettings.Visible = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbStari_Doklady.Name = "tbStari_Doklady"
        Me.tbStari_Doklady.Size = New System.Drawing.Size(121, 27)
        Me.tbStari_Doklady.TabIndex = 324
        Me.tbStari_Doklady.TrackClickAction = Infragistics.Win.UltraWinEditors.TrackClickAction.Position
        Me.tbStari_Doklady.Value = 30
        Me.tbStari_Doklady.ValueObject = CType(30, Object)
        Me.tbStari_Doklady.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.Office2010
        '
        'lblDnyDoklady
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblDnyDoklady.Appearance = Appearance11
        Me.lblDnyDoklady.AutoSize = True
        Me.lblDnyDoklady.AutoTranslate = True
        Me.lblDnyDoklady.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblDnyDoklady.Location = New System.Drawing.Point(121, 0)
        Me.lblDnyDoklady.Name = "lblDnyDoklady"
        Me.lblDnyDoklady.Size = New System.Drawing.Size(52, 27)
        Me.lblDnyDoklady.TabIndex = 326
        Me.lblDnyDoklady.Text = "365 (dny)"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.lblkUhrade)
        Me.Panel1.Controls.Add(Me.lblMena)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 481)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel1.Size = New System.Drawing.Size(854, 47)
        Me.Panel1.TabIndex = 444
        '
        'UltraLabel1
        '
        Appearance12.FontData.SizeInPoints = 10.0!
        Appearance12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance12
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel1.Location = New System.Drawing.Point(456, 10)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel1.Size = New System.Drawing.Size(198, 27)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.Text = "Celkem za označené doklady:"
        '
        'lblkUhrade
        '
        Appearance13.FontData.BoldAsString = "False"
        Appearance13.FontData.Name = "Calibri"
        Appearance13.FontData.SizeInPoints = 22.0!
        Appearance13.TextHAlignAsString = "Center"
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblkUhrade.Appearance = Appearance13
        Me.lblkUhrade.AutoSize = True
        Me.lblkUhrade.AutoTranslate = False
        Me.lblkUhrade.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblkUhrade.Location = New System.Drawing.Point(654, 10)
        Me.lblkUhrade.Name = "lblkUhrade"
        Me.lblkUhrade.Size = New System.Drawing.Size(154, 27)
        Me.lblkUhrade.TabIndex = 0
        Me.lblkUhrade.Text = "0 000 00.00"
        '
        'lblMena
        '
        Appearance14.FontData.SizeInPoints = 14.0!
        Appearance14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance14
        Me.lblMena.AutoSize = True
        Me.lblMena.AutoTranslate = False
        Me.lblMena.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena.Location = New System.Drawing.Point(808, 10)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Padding = New System.Drawing.Size(5, 0)
        Me.lblMena.Size = New System.Drawing.Size(36, 27)
        Me.lblMena.TabIndex = 1
        Me.lblMena.Text = "---"
        '
        'ImgInfo
        '
        Me.ImgInfo.Image = CType(resources.GetObject("ImgInfo.Image"), System.Drawing.Image)
        Me.ImgInfo.Location = New System.Drawing.Point(754, 547)
        Me.ImgInfo.Name = "ImgInfo"
        Me.ImgInfo.Size = New System.Drawing.Size(52, 24)
        Me.ImgInfo.TabIndex = 264
        Me.ImgInfo.TabStop = False
        Me.ImgInfo.Visible = False
        '
        'CtlMincovka1
        '
        Me.CtlMincovka1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CtlMincovka1.Location = New System.Drawing.Point(854, 28)
        Me.CtlMincovka1.Name = "CtlMincovka1"
        Me.CtlMincovka1.Size = New System.Drawing.Size(274, 500)
        Me.CtlMincovka1.TabIndex = 454
        '
        '_FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Left
        '
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Left.Name = "_FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Left"
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 500)
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.FrmFakturace_Fill_Panel
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.FloatingLocation = New System.Drawing.Point(2330, 354)
        UltraToolbar1.FloatingSize = New System.Drawing.Size(751, 51)
        StateButtonTool1.Checked = True
        StateButtonTool1.InstanceProps.IsFirstInGroup = True
        StateButtonTool1.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.Glyph
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool11.InstanceProps.IsFirstInGroup = True
        LabelTool1.InstanceProps.Width = 25
        ControlContainerTool4.ControlName = "txtSearch"
        ControlContainerTool4.InstanceProps.Width = 229
        ControlContainerTool3.ControlName = "pnDays"
        ControlContainerTool3.InstanceProps.Width = 207
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonToolSelectAll, ButtonToolDeselectAll, StateButtonTool1, PopupControlContainerTool1, ButtonTool1, ButtonTool11, LabelTool1, ControlContainerTool4, ControlContainerTool3, ButtonTool3})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance15.Image = Global.IxleZa.Vydej.My.Resources.Resources._New
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        ButtonTool7.SharedPropsInternal.Caption = "Vytvořit fakturu"
        ButtonTool7.SharedPropsInternal.Tag = "<LS:111#>"
        Appearance16.Image = Global.IxleZa.Vydej.My.Resources.Resources._New
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        ButtonTool8.SharedPropsInternal.Caption = "Vytvořit paragon"
        ButtonTool8.SharedPropsInternal.Tag = "<LS:112#>"
        PopupMenuTool1.SharedPropsInternal.Caption = "mnPopUp"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool10})
        Appearance6.Image = Global.IxleZa.Vydej.My.Resources.Resources.expand_16
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool2.SharedPropsInternal.Caption = "Všechny"
        Appearance7.Image = Global.IxleZa.Vydej.My.Resources.Resources.collapse_16
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool5.SharedPropsInternal.Caption = "Žádné"
        ControlContainerTool1.ControlName = "txtSearch"
        ControlContainerTool1.SharedPropsInternal.Width = 229
        Appearance5.Image = Global.IxleZa.Vydej.My.Resources.Resources.Refresh_16
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool6.SharedPropsInternal.Caption = "Aktualizovat"
        LabelTool2.SharedPropsInternal.Spring = True
        ControlContainerTool5.ControlName = "pnDays"
        ControlContainerTool5.SharedPropsInternal.Caption = "Stáří"
        ControlContainerTool5.SharedPropsInternal.Width = 207
        StateButtonTool2.Checked = True
        StateButtonTool2.SharedPropsInternal.Caption = "Jen rozvoz"
        StateButtonTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        StateButtonTool2.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.Glyph
        Appearance9.Image = Global.IxleZa.Vydej.My.Resources.Resources.printer_16
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonTool4.SharedPropsInternal.Caption = "Tisk"
        ButtonTool4.SharedPropsInternal.ToolTipText = "Tisk seznamu aktualně zobrazených dokladu"
        PopupControlContainerTool2.ControlName = "lstDriver"
        PopupControlContainerTool2.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Standard
        Appearance10.Image = Global.IxleZa.Vydej.My.Resources.Resources.Filter_Active_16
        PopupControlContainerTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        PopupControlContainerTool2.SharedPropsInternal.Caption = "Řidič"
        ButtonTool12.SharedPropsInternal.Caption = "Změnit řidiče"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8, PopupMenuTool1, ButtonTool2, ButtonTool5, ControlContainerTool1, ButtonTool6, LabelTool2, ControlContainerTool5, StateButtonTool2, ButtonTool4, PopupControlContainerTool2, ButtonTool12})
        '
        '_FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Right
        '
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1128, 28)
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Right.Name = "_FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Right"
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 500)
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Bottom
        '
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 528)
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Bottom.Name = "_FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Bottom"
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1128, 0)
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Top
        '
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Top.Name = "_FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Top"
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1128, 28)
        Me._FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraLabel7
        '
        Appearance1D4.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1D4.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1D4.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance1D4
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(1128, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraComboRozvozce)
        Me.Panel6.Controls.Add(Me.btnStornovat)
        Me.Panel6.Controls.Add(Me.btnParagon)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 528)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1128, 44)
        Me.Panel6.TabIndex = 437
        '
        'UltraComboRozvozce
        '
        Me.UltraComboRozvozce.CheckedListSettings.CheckBoxStyle = Infragistics.Win.CheckStyle.CheckBox
        Me.UltraComboRozvozce.CheckedListSettings.EditorValueSource = Infragistics.Win.EditorWithComboValueSource.CheckedItems
        Me.UltraComboRozvozce.CheckedListSettings.ItemCheckArea = Infragistics.Win.ItemCheckArea.Item
        Me.UltraComboRozvozce.CheckedListSettings.ListSeparator = ","
        Me.UltraComboRozvozce.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraComboRozvozce.Name = "UltraComboRozvozce"
        Me.UltraComboRozvozce.Size = New System.Drawing.Size(134, 21)
        Me.UltraComboRozvozce.SortStyle = Infragistics.Win.ValueListSortStyle.Ascending
        Me.UltraComboRozvozce.TabIndex = 350
        '
        'btnStornovat
        '
        Me.btnStornovat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance3D22.Image = Global.IxleZa.Vydej.My.Resources.Resources.Document_Delete
        Appearance3D22.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance3D22.TextHAlignAsString = "Center"
        Appearance3D22.TextVAlignAsString = "Middle"
        Me.btnStornovat.Appearance = Appearance3D22
        Me.btnStornovat.AutoTranslate = True
        Me.btnStornovat.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.btnStornovat.Location = New System.Drawing.Point(12, 10)
        Me.btnStornovat.Name = "btnStornovat"
        Me.btnStornovat.Size = New System.Drawing.Size(90, 26)
        Me.btnStornovat.TabIndex = 349
        Me.btnStornovat.Tag = ""
        Me.btnStornovat.Text = "Stornovat"
        '
        'btnParagon
        '
        Me.btnParagon.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3D23.Image = Global.IxleZa.Vydej.My.Resources.Resources.Certificate_Security_Check
        Appearance3D23.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance3D23.TextHAlignAsString = "Center"
        Appearance3D23.TextVAlignAsString = "Middle"
        Me.btnParagon.Appearance = Appearance3D23
        Me.btnParagon.AutoTranslate = True
        Me.btnParagon.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.btnParagon.Location = New System.Drawing.Point(950, 10)
        Me.btnParagon.Name = "btnParagon"
        Me.btnParagon.Size = New System.Drawing.Size(90, 26)
        Me.btnParagon.TabIndex = 348
        Me.btnParagon.Tag = ""
        Me.btnParagon.Text = "Uhradit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(1046, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 26)
        Me.BtnStorno.TabIndex = 23
        Me.BtnStorno.Tag = "<LS:15#>"
        Me.BtnStorno.Text = "Storno"
        '
        'IxlezaCaptionForm1
        '
        Me.IxlezaCaptionForm1.AutoTranslate = True
        Me.IxlezaCaptionForm1.Caption = "ROZVOZOVÁ POKLADNA"
        Me.IxlezaCaptionForm1.Description = "Úhrada dokladů v rozvozové pokladně"
        Me.IxlezaCaptionForm1.Image = Global.IxleZa.Vydej.My.Resources.Resources.Certificate_Security_Check1
        Me.IxlezaCaptionForm1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaptionForm1.Name = "IxlezaCaptionForm1"
        Me.IxlezaCaptionForm1.OptionsToolbarManager = Nothing
        Me.IxlezaCaptionForm1.OptionsToolbarMenuKey = ""
        Me.IxlezaCaptionForm1.OptionsVisible = False
        Me.IxlezaCaptionForm1.Size = New System.Drawing.Size(1054, 35)
        Me.IxlezaCaptionForm1.TabIndex = 439
        Me.IxlezaCaptionForm1.ViewBackButtonControl = False
        Me.IxlezaCaptionForm1.ViewCaption = True
        Me.IxlezaCaptionForm1.ViewImage = False
        '
        'frmUhradaParagonu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(1128, 572)
        Me.Controls.Add(Me.FrmFakturace_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IxlezaCaptionForm1)
        Me.Name = "frmUhradaParagonu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Úhrada paragonů (rozvozová pokladna)"
        CType(Me.chkVydej, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmFakturace_Fill_Panel.ResumeLayout(False)
        CType(Me.txtSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstDriver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.treeFakturace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDays.ResumeLayout(False)
        Me.pnDays.PerformLayout()
        CType(Me.tbStari_Doklady, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.ImgInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.UltraComboRozvozce, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkVydej As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents FrmFakturace_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents treeFakturace As Ixleza.Controls.ITreeView
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents ImgInfo As System.Windows.Forms.PictureBox
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnParagon As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents _FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmFakturace_Fill_Panel_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents txtSearch As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblkUhrade As Ixleza.Controls.ILabel
    Friend WithEvents lblMena As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents pnDays As System.Windows.Forms.Panel
    Friend WithEvents tbStari_Doklady As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents lblDnyDoklady As Ixleza.Controls.ILabel
    Friend WithEvents CtlMincovka1 As IxleZa.Pokladna.ctlMincovka
    Friend WithEvents IxlezaCaptionForm1 As Core.IxlezaCaptionForm
    Friend WithEvents btnStornovat As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraComboRozvozce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lstDriver As Ixleza.Controls.IListView
End Class
