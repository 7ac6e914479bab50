<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlOrderConfigStockProducent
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
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nahoru")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Dolu")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nahoru")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Dolu")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlOrderConfigStockProducent))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IToolbar1 = New Ixleza.Controls.IToolbar()
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.nmMinuta = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmHodina = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.chkSloucit = New Ixleza.Controls.IStandardCheckBox()
        Me.cboOmezeni = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.cboTrasaAlternativa = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboStrediskoAlternativa = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkBackOrder = New Ixleza.Controls.IStandardCheckBox()
        Me.cboDoprava = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.grd = New Core.IxleZaGrid()
        Me.chkAlternate2 = New Ixleza.Controls.IStandardCheckBox()
        Me.chkAlternate1 = New Ixleza.Controls.IStandardCheckBox()
        Me.ValidNE = New Ixleza.Controls.IStandardCheckBox()
        Me.ValidSO = New Ixleza.Controls.IStandardCheckBox()
        Me.ValidPA = New Ixleza.Controls.IStandardCheckBox()
        Me.validCT = New Ixleza.Controls.IStandardCheckBox()
        Me.ValidST = New Ixleza.Controls.IStandardCheckBox()
        Me.ValidUT = New Ixleza.Controls.IStandardCheckBox()
        Me.ValidPO = New Ixleza.Controls.IStandardCheckBox()
        Me.nmMinutaOd = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmHodinaOd = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMinuta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmHodina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSloucit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOmezeni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.cboTrasaAlternativa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStrediskoAlternativa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBackOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDoprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAlternate2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAlternate1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidNE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidSO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidPA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.validCT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidUT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidPO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMinutaOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmHodinaOd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_pnBezneObjednavky_Toolbars_Dock_Area_Top
        '
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Top.Name = "_pnBezneObjednavky_Toolbars_Dock_Area_Top"
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(592, 27)
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Top.ToolbarsManager = Me.IToolbar1
        '
        'IToolbar1
        '
        Me.IToolbar1.AutoTranslate = True
        Me.IToolbar1.DesignerFlags = 1
        Me.IToolbar1.DockWithinContainer = Me
        Me.IToolbar1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.IToolbar1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.IToolbar1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.IToolbar1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.IToolbar1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Flat
        Appearance1.Image = My.Resources.Resources.navigate_up_16
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool3.SharedPropsInternal.Caption = "Nahoru"
        Appearance2.Image = My.Resources.Resources.navigate_down_16
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool4.SharedPropsInternal.Caption = "Dolů"
        Me.IToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4})
        '
        '_pnBezneObjednavky_Toolbars_Dock_Area_Bottom
        '
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 407)
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Bottom.Name = "_pnBezneObjednavky_Toolbars_Dock_Area_Bottom"
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(592, 0)
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.IToolbar1
        '
        '_pnBezneObjednavky_Toolbars_Dock_Area_Left
        '
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Left.Name = "_pnBezneObjednavky_Toolbars_Dock_Area_Left"
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 380)
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Left.ToolbarsManager = Me.IToolbar1
        '
        '_pnBezneObjednavky_Toolbars_Dock_Area_Right
        '
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(592, 27)
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Right.Name = "_pnBezneObjednavky_Toolbars_Dock_Area_Right"
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 380)
        Me._pnBezneObjednavky_Toolbars_Dock_Area_Right.ToolbarsManager = Me.IToolbar1
        '
        'nmMinuta
        '
        Me.nmMinuta.FormatString = "#00"
        Me.nmMinuta.Location = New System.Drawing.Point(384, 69)
        Me.nmMinuta.MaskInput = "nn"
        Me.nmMinuta.MaxValue = 59
        Me.nmMinuta.Name = "nmMinuta"
        Me.nmMinuta.Size = New System.Drawing.Size(48, 21)
        Me.nmMinuta.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmMinuta.TabIndex = 10037
        Me.nmMinuta.Visible = False
        '
        'nmHodina
        '
        Me.nmHodina.FormatString = "#00"
        Me.nmHodina.Location = New System.Drawing.Point(330, 69)
        Me.nmHodina.MaskInput = "nn"
        Me.nmHodina.MaxValue = 23
        Me.nmHodina.Name = "nmHodina"
        Me.nmHodina.Size = New System.Drawing.Size(48, 21)
        Me.nmHodina.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmHodina.TabIndex = 10036
        Me.nmHodina.Visible = False
        '
        'chkSloucit
        '
        Me.chkSloucit.AutoTranslate = True
        Me.chkSloucit.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkSloucit.Location = New System.Drawing.Point(82, 69)
        Me.chkSloucit.Name = "chkSloucit"
        Me.chkSloucit.Size = New System.Drawing.Size(28, 21)
        Me.chkSloucit.TabIndex = 10034
        Me.chkSloucit.Visible = False
        '
        'cboOmezeni
        '
        Me.cboOmezeni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboOmezeni.Location = New System.Drawing.Point(116, 69)
        Me.cboOmezeni.Name = "cboOmezeni"
        Me.cboOmezeni.Size = New System.Drawing.Size(100, 21)
        Me.cboOmezeni.TabIndex = 10035
        Me.cboOmezeni.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 324)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(592, 1)
        Me.Panel1.TabIndex = 10039
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel3.Controls.Add(Me.ILabel1)
        Me.Panel3.Controls.Add(Me.cboTrasaAlternativa)
        Me.Panel3.Controls.Add(Me.cboStrediskoAlternativa)
        Me.Panel3.Controls.Add(Me.chkBackOrder)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 325)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel3.Size = New System.Drawing.Size(592, 82)
        Me.Panel3.TabIndex = 10044
        '
        'ILabel1
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance3
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(8, 31)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(229, 21)
        Me.ILabel1.TabIndex = 10054
        Me.ILabel1.Text = "Trasa/doprava:"
        '
        'cboTrasaAlternativa
        '
        Me.cboTrasaAlternativa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTrasaAlternativa.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTrasaAlternativa.Location = New System.Drawing.Point(243, 31)
        Me.cboTrasaAlternativa.Name = "cboTrasaAlternativa"
        Me.cboTrasaAlternativa.Size = New System.Drawing.Size(341, 21)
        Me.cboTrasaAlternativa.TabIndex = 10053
        '
        'cboStrediskoAlternativa
        '
        Me.cboStrediskoAlternativa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboStrediskoAlternativa.AutoSize = False
        Me.cboStrediskoAlternativa.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboStrediskoAlternativa.Location = New System.Drawing.Point(243, 6)
        Me.cboStrediskoAlternativa.Name = "cboStrediskoAlternativa"
        Me.cboStrediskoAlternativa.Size = New System.Drawing.Size(341, 23)
        Me.cboStrediskoAlternativa.TabIndex = 10012
        '
        'chkBackOrder
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.chkBackOrder.Appearance = Appearance4
        Me.chkBackOrder.AutoTranslate = True
        Me.chkBackOrder.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkBackOrder.Location = New System.Drawing.Point(8, 8)
        Me.chkBackOrder.Name = "chkBackOrder"
        Me.chkBackOrder.Size = New System.Drawing.Size(229, 20)
        Me.chkBackOrder.TabIndex = 10014
        Me.chkBackOrder.Text = "Ponechat nevykryté položky na skladě"
        '
        'cboDoprava
        '
        Me.cboDoprava.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDoprava.Location = New System.Drawing.Point(116, 96)
        Me.cboDoprava.Name = "cboDoprava"
        Me.cboDoprava.Size = New System.Drawing.Size(154, 21)
        Me.cboDoprava.TabIndex = 10050
        Me.cboDoprava.Visible = False
        '
        'grd
        '
        Me.grd.AddButtonText = "Nová položka"
        Me.grd.ApprovingAutoCheck = False
        Me.grd.ApprovingFieldDocument = ""
        Me.grd.ApprovingFieldIndicator = ""
        Me.grd.ApprovingVisibleFields = CType(resources.GetObject("grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.grd.AutoClipboard = True
        Me.grd.AutoTranslate = True
        Me.grd.CommandTimeout = 600000
        Me.grd.DefaultClipboardColumn = ""
        Me.grd.DefaultPageSize = 10000
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.HoldSelection = True
        Me.grd.iAdapter1 = Nothing
        Me.grd.iAdapter2 = Nothing
        Me.grd.iChildColumn = ""
        Me.grd.iDataSet = Nothing
        Me.grd.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.grd.InfoPanelForeColor = System.Drawing.Color.DimGray
        Me.grd.iParentColumn = ""
        Me.grd.iQryFind = ""
        Me.grd.iQryLevel1 = ""
        Me.grd.iQryLevel2 = ""
        Me.grd.IsSuspended = False
        Me.grd.Location = New System.Drawing.Point(0, 27)
        Me.grd.Name = "grd"
        Me.grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.grd.Pager = PagingInfo1
        Me.grd.PagerEnabled = False
        Me.grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.ProgressBar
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
        Me.grd.Size = New System.Drawing.Size(592, 297)
        Me.grd.StyleSetName = "gridstyle1"
        Me.grd.TabIndex = 10033
        Me.grd.Text = "UltraGrid1"
        Me.grd.ViewAddButton = False
        '
        'chkAlternate2
        '
        Me.chkAlternate2.AutoTranslate = True
        Me.chkAlternate2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkAlternate2.Location = New System.Drawing.Point(461, 69)
        Me.chkAlternate2.Name = "chkAlternate2"
        Me.chkAlternate2.Size = New System.Drawing.Size(28, 21)
        Me.chkAlternate2.TabIndex = 10058
        Me.chkAlternate2.Visible = False
        '
        'chkAlternate1
        '
        Me.chkAlternate1.AutoTranslate = True
        Me.chkAlternate1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkAlternate1.Location = New System.Drawing.Point(438, 69)
        Me.chkAlternate1.Name = "chkAlternate1"
        Me.chkAlternate1.Size = New System.Drawing.Size(28, 21)
        Me.chkAlternate1.TabIndex = 10057
        Me.chkAlternate1.Visible = False
        '
        'ValidNE
        '
        Me.ValidNE.AutoTranslate = True
        Me.ValidNE.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ValidNE.Location = New System.Drawing.Point(491, 228)
        Me.ValidNE.Name = "ValidNE"
        Me.ValidNE.Size = New System.Drawing.Size(28, 21)
        Me.ValidNE.TabIndex = 10075
        Me.ValidNE.Visible = False
        '
        'ValidSO
        '
        Me.ValidSO.AutoTranslate = True
        Me.ValidSO.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ValidSO.Location = New System.Drawing.Point(463, 228)
        Me.ValidSO.Name = "ValidSO"
        Me.ValidSO.Size = New System.Drawing.Size(28, 21)
        Me.ValidSO.TabIndex = 10074
        Me.ValidSO.Visible = False
        '
        'ValidPA
        '
        Me.ValidPA.AutoTranslate = True
        Me.ValidPA.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ValidPA.Location = New System.Drawing.Point(435, 228)
        Me.ValidPA.Name = "ValidPA"
        Me.ValidPA.Size = New System.Drawing.Size(28, 21)
        Me.ValidPA.TabIndex = 10073
        Me.ValidPA.Visible = False
        '
        'validCT
        '
        Me.validCT.AutoTranslate = True
        Me.validCT.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validCT.Location = New System.Drawing.Point(407, 228)
        Me.validCT.Name = "validCT"
        Me.validCT.Size = New System.Drawing.Size(28, 21)
        Me.validCT.TabIndex = 10072
        Me.validCT.Visible = False
        '
        'ValidST
        '
        Me.ValidST.AutoTranslate = True
        Me.ValidST.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ValidST.Location = New System.Drawing.Point(379, 228)
        Me.ValidST.Name = "ValidST"
        Me.ValidST.Size = New System.Drawing.Size(28, 21)
        Me.ValidST.TabIndex = 10071
        Me.ValidST.Visible = False
        '
        'ValidUT
        '
        Me.ValidUT.AutoTranslate = True
        Me.ValidUT.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ValidUT.Location = New System.Drawing.Point(351, 228)
        Me.ValidUT.Name = "ValidUT"
        Me.ValidUT.Size = New System.Drawing.Size(28, 21)
        Me.ValidUT.TabIndex = 10070
        Me.ValidUT.Visible = False
        '
        'ValidPO
        '
        Me.ValidPO.AutoTranslate = True
        Me.ValidPO.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ValidPO.Location = New System.Drawing.Point(323, 228)
        Me.ValidPO.Name = "ValidPO"
        Me.ValidPO.Size = New System.Drawing.Size(28, 21)
        Me.ValidPO.TabIndex = 10069
        Me.ValidPO.Visible = False
        '
        'nmMinutaOd
        '
        Me.nmMinutaOd.FormatString = "#00"
        Me.nmMinutaOd.Location = New System.Drawing.Point(276, 69)
        Me.nmMinutaOd.MaskInput = "nn"
        Me.nmMinutaOd.MaxValue = 59
        Me.nmMinutaOd.Name = "nmMinutaOd"
        Me.nmMinutaOd.Size = New System.Drawing.Size(48, 21)
        Me.nmMinutaOd.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmMinutaOd.TabIndex = 10081
        Me.nmMinutaOd.Visible = False
        '
        'nmHodinaOd
        '
        Me.nmHodinaOd.FormatString = "#00"
        Me.nmHodinaOd.Location = New System.Drawing.Point(222, 69)
        Me.nmHodinaOd.MaskInput = "nn"
        Me.nmHodinaOd.MaxValue = 23
        Me.nmHodinaOd.Name = "nmHodinaOd"
        Me.nmHodinaOd.Size = New System.Drawing.Size(48, 21)
        Me.nmHodinaOd.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmHodinaOd.TabIndex = 10080
        Me.nmHodinaOd.Visible = False
        '
        'ctlOrderConfigStockProducent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.nmMinutaOd)
        Me.Controls.Add(Me.nmHodinaOd)
        Me.Controls.Add(Me.ValidNE)
        Me.Controls.Add(Me.ValidSO)
        Me.Controls.Add(Me.ValidPA)
        Me.Controls.Add(Me.validCT)
        Me.Controls.Add(Me.ValidST)
        Me.Controls.Add(Me.ValidUT)
        Me.Controls.Add(Me.ValidPO)
        Me.Controls.Add(Me.chkAlternate2)
        Me.Controls.Add(Me.chkAlternate1)
        Me.Controls.Add(Me.cboDoprava)
        Me.Controls.Add(Me.nmMinuta)
        Me.Controls.Add(Me.nmHodina)
        Me.Controls.Add(Me.chkSloucit)
        Me.Controls.Add(Me.cboOmezeni)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me._pnBezneObjednavky_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._pnBezneObjednavky_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._pnBezneObjednavky_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._pnBezneObjednavky_Toolbars_Dock_Area_Top)
        Me.Name = "ctlOrderConfigStockProducent"
        Me.Size = New System.Drawing.Size(592, 407)
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMinuta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmHodina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSloucit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOmezeni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.cboTrasaAlternativa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStrediskoAlternativa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBackOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDoprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAlternate2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAlternate1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidNE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidSO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidPA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.validCT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidUT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidPO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMinutaOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmHodinaOd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents IToolbar1 As Ixleza.Controls.IToolbar
    Friend WithEvents nmMinuta As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmHodina As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents chkSloucit As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboOmezeni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents grd As Core.IxleZaGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents _pnBezneObjednavky_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnBezneObjednavky_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnBezneObjednavky_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnBezneObjednavky_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cboStrediskoAlternativa As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkBackOrder As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboDoprava As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboTrasaAlternativa As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkAlternate2 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkAlternate1 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ValidNE As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ValidSO As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ValidPA As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents validCT As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ValidST As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ValidUT As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ValidPO As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents nmMinutaOd As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmHodinaOd As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
