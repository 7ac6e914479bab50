<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Pokladni_Kniha
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents IToolbar1 As Ixleza.Controls.IToolbar
    Friend WithEvents CtlMincovka1 As IxleZa.Pokladna.ctlMincovka
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CboMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents IxlezaCaption2 As Core.IxlezaCaption
    Friend WithEvents Panel3_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Panel3_Toolbars_Dock_Area_1_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel3_Toolbars_Dock_Area_1_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel3_Toolbars_Dock_Area_1_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel3_Toolbars_Dock_Area_1_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblCelkem As Ixleza.Controls.ILabel
    Friend WithEvents LblCaptZustatek As Ixleza.Controls.ILabel
    Friend WithEvents txtObratZaObdobi As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents MenuSplitterH2 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents btnFM As Ixleza.Controls.NButton
    Friend WithEvents btnInterniDoklad As Ixleza.Controls.NButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Pokladni_Kniha))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim MnPopUp_Grd As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim AddVydaj As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddVydaj")
        Dim AddPrijem As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddPrijem")
        Dim AddPrevod As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddPrevod")
        Dim Edit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Delete As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Print As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Export As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim Aktualizovat As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Mincovka As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Mincovka", "")
        Dim Edit1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Export1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Add As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Delete1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim MnPopUp As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim AddVydaj1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddVydaj")
        Dim AddPrijem1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddPrijem")
        Dim AddPrevod1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddPrevod")
        Dim Edit2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Delete2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Print1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Export2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim MnNastroje_Grd As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnNastroje")
        Dim Aktualizovat1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Aktualizovat2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim MnNastroje As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnNastroje")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ZmenaPokladnika As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZmenaPokladnika")
        Dim PocatecniStavy As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PocatecniStavy")
        Dim FiskalSetPrinted2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FiskalSetPrinted")
        Dim FiskalUnSetPrinted2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FiskalUnSetPrinted")
        Dim mn_PrepocetZustatku As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_PrepocetZustatku")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Print2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ZmenaPokladnika1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZmenaPokladnika")
        Dim Mincovka1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Mincovka", "")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim FiskalSetPrinted As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FiskalSetPrinted")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim FiskalUnSetPrinted As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FiskalUnSetPrinted")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim AddPrijem2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddPrijem")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim AddVydaj2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddVydaj")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim AddPrevod2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddPrevod")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PocatecniStavy1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PocatecniStavy")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim IxlezaCaption2_DateFrom As System.DateTime = New System.DateTime(2015, 4, 24, 11, 19, 3, 350)
        Dim IxlezaCaption2_DateTo As System.DateTime = New System.DateTime(2015, 4, 24, 11, 19, 3, 350)
        Me.CboMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel3_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.Grd = New Core.IxleZaGrid()
        Me.CtlMincovka1 = New IxleZa.Pokladna.ctlMincovka()
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me._Panel3_Toolbars_Dock_Area_1_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IToolbar1 = New Ixleza.Controls.IToolbar()
        Me._Panel3_Toolbars_Dock_Area_1_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel3_Toolbars_Dock_Area_1_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel3_Toolbars_Dock_Area_1_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnInterniDoklad = New Ixleza.Controls.NButton(Me.components)
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnFM = New Ixleza.Controls.NButton(Me.components)
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.LblCelkem = New Ixleza.Controls.ILabel()
        Me.LblCaptZustatek = New Ixleza.Controls.ILabel()
        Me.MenuSplitterH2 = New Ixleza.Controls.MenuSplitterH()
        Me.txtObratZaObdobi = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.IxlezaCaption2 = New Core.IxlezaCaption()
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel3_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel3_Fill_Panel.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'CboMena
        '
        Me.CboMena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 20.0!
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.ForeColorDisabled = System.Drawing.Color.White
        Me.CboMena.Appearance = Appearance1
        Me.CboMena.AutoSize = False
        Me.CboMena.BackColor = System.Drawing.Color.Transparent
        Me.CboMena.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.ForeColor = System.Drawing.Color.Black
        Me.CboMena.ButtonAppearance = Appearance4
        Me.CboMena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.CboMena.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CboMena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboMena.Location = New System.Drawing.Point(5, 21)
        Me.CboMena.MaxDropDownItems = 15
        Me.CboMena.Name = "CboMena"
        Me.CboMena.Size = New System.Drawing.Size(163, 44)
        Me.CboMena.TabIndex = 1
        Me.CboMena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CboMena)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(10, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(173, 70)
        Me.Panel1.TabIndex = 285
        '
        'Label7
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.Label7.Appearance = Appearance5
        Me.Label7.AutoTranslate = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Location = New System.Drawing.Point(5, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(163, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Tag = ""
        Me.Label7.Text = "Měna pokladny"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.Panel3_Fill_Panel)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_1_Left)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_1_Right)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_1_Bottom)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_1_Top)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 48)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(931, 578)
        Me.Panel3.TabIndex = 1
        '
        'Panel3_Fill_Panel
        '
        '
        'Panel3_Fill_Panel.ClientArea
        '
        Me.Panel3_Fill_Panel.ClientArea.Controls.Add(Me.Grd)
        Me.Panel3_Fill_Panel.ClientArea.Controls.Add(Me.CtlMincovka1)
        Me.Panel3_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo1)
        Me.Panel3_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel3_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.Panel3_Fill_Panel.Name = "Panel3_Fill_Panel"
        Me.Panel3_Fill_Panel.Size = New System.Drawing.Size(931, 553)
        Me.Panel3_Fill_Panel.TabIndex = 0
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.Grd.ApprovingAutoCheck = False
        Me.Grd.ApprovingFieldDocument = ""
        Me.Grd.ApprovingFieldIndicator = ""
        Me.Grd.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.Grd.AutoTranslate = True
        Me.Grd.CommandTimeout = 600000
        Me.IToolbar1.SetContextMenuUltra(Me.Grd, "mnPopUp")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultPageSize = 30000
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.HoldSelection = True
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.iParentColumn = ""
        Me.Grd.iQryLevel1 = ""
        Me.Grd.iQryLevel2 = ""
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(0, 0)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Spinner
        Me.Grd.RowIndicatorCondition_Black = -1
        Me.Grd.RowIndicatorCondition_Blue = -1
        Me.Grd.RowIndicatorCondition_BlueDark = -1
        Me.Grd.RowIndicatorCondition_BlueLight = -1
        Me.Grd.RowIndicatorCondition_Gray = -1
        Me.Grd.RowIndicatorCondition_GrayDark = -1
        Me.Grd.RowIndicatorCondition_GrayLight = -1
        Me.Grd.RowIndicatorCondition_Green = -1
        Me.Grd.RowIndicatorCondition_GreenLight = -1
        Me.Grd.RowIndicatorCondition_Red = -1
        Me.Grd.RowIndicatorCondition_RedCrimson = -1
        Me.Grd.RowIndicatorCondition_RedDark = -1
        Me.Grd.RowIndicatorCondition_RedLight = -1
        Me.Grd.RowIndicatorCondition_White = -1
        Me.Grd.RowIndicatorCondition_Yelow = -1
        Me.Grd.RowIndicatorCondition_YelowDark = -1
        Me.Grd.RowIndicatorCondition_YelowLight = -1
        Me.Grd.RowIndicatorEnabled = False
        Me.Grd.RowIndicatorFieldData = ""
        Me.Grd.SetDataReadOnly = True
        Me.Grd.Size = New System.Drawing.Size(642, 531)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 0
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        'CtlMincovka1
        '
        Me.CtlMincovka1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CtlMincovka1.Location = New System.Drawing.Point(642, 0)
        Me.CtlMincovka1.Name = "CtlMincovka1"
        Me.CtlMincovka1.Size = New System.Drawing.Size(289, 531)
        Me.CtlMincovka1.TabIndex = 1
        Me.CtlMincovka1.Visible = False
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.Grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 531)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(931, 22)
        Me.AxGridInfo1.TabIndex = 273
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        '_Panel3_Toolbars_Dock_Area_1_Left
        '
        Me._Panel3_Toolbars_Dock_Area_1_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_1_Left.BackColor = System.Drawing.Color.Transparent
        Me._Panel3_Toolbars_Dock_Area_1_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel3_Toolbars_Dock_Area_1_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_1_Left.Location = New System.Drawing.Point(0, 25)
        Me._Panel3_Toolbars_Dock_Area_1_Left.Name = "_Panel3_Toolbars_Dock_Area_1_Left"
        Me._Panel3_Toolbars_Dock_Area_1_Left.Size = New System.Drawing.Size(0, 553)
        Me._Panel3_Toolbars_Dock_Area_1_Left.ToolbarsManager = Me.IToolbar1
        '
        'IToolbar1
        '
        Me.IToolbar1.AutoTranslate = True
        Me.IToolbar1.DesignerFlags = 1
        Me.IToolbar1.DockWithinContainer = Me.Panel3
        Me.IToolbar1.LockToolbars = True
        Me.IToolbar1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.IToolbar1.ShowFullMenusDelay = 500
        Me.IToolbar1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        AddVydaj.InstanceProps.IsFirstInGroup = True
        Edit.InstanceProps.IsFirstInGroup = True
        Delete.InstanceProps.IsFirstInGroup = True
        Print.InstanceProps.IsFirstInGroup = True
        Mincovka.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {MnPopUp_Grd, AddVydaj, AddPrijem, AddPrevod, Edit, Delete, Print, Export, LabelTool1, Aktualizovat, Mincovka})
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        UltraToolbar1.Text = "Tools"
        Me.IToolbar1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.IToolbar1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.IToolbar1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Appearance24.Image = Global.IxleZa.Pokladna.My.Resources.Resources.Edit
        Edit1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        Edit1.SharedPropsInternal.Caption = "Otevřít"
        Edit1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F6
        Edit1.SharedPropsInternal.Tag = "<LS:267#>"
        Appearance25.Image = Global.IxleZa.Pokladna.My.Resources.Resources.Save_Move_Up
        Export1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance25
        Export1.SharedPropsInternal.Caption = "Export"
        Export1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Export1.SharedPropsInternal.Tag = "<LS:268#>"
        Appearance26.Image = Global.IxleZa.Pokladna.My.Resources.Resources._New
        Add.SharedPropsInternal.AppearancesSmall.Appearance = Appearance26
        Add.SharedPropsInternal.Caption = "Nový"
        Add.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        Add.SharedPropsInternal.Tag = "<LS:269#>"
        Appearance27.Image = Global.IxleZa.Pokladna.My.Resources.Resources.close_16_a
        Delete1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance27
        Delete1.SharedPropsInternal.Caption = "Odstranit"
        Delete1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F8
        Delete1.SharedPropsInternal.Tag = "<LS:270#>"
        MnPopUp.SharedPropsInternal.Caption = "Možnosti"
        MnPopUp.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Edit2.InstanceProps.IsFirstInGroup = True
        Delete2.InstanceProps.IsFirstInGroup = True
        Print1.InstanceProps.IsFirstInGroup = True
        MnNastroje_Grd.InstanceProps.IsFirstInGroup = True
        Aktualizovat1.InstanceProps.IsFirstInGroup = True
        MnPopUp.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {AddVydaj1, AddPrijem1, AddPrevod1, Edit2, Delete2, Print1, Export2, MnNastroje_Grd, Aktualizovat1})
        Appearance28.Image = Global.IxleZa.Pokladna.My.Resources.Resources.Refresh_16
        Aktualizovat2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance28
        Aktualizovat2.SharedPropsInternal.Caption = "Aktualizovat"
        Aktualizovat2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Aktualizovat2.SharedPropsInternal.Tag = "<LS:271#>"
        Appearance29.Image = Global.IxleZa.Pokladna.My.Resources.Resources.Warning_16
        MnNastroje.SharedPropsInternal.AppearancesSmall.Appearance = Appearance29
        MnNastroje.SharedPropsInternal.Caption = "Nástroje správce"
        MnNastroje.SharedPropsInternal.Tag = "<LS:272#>"
        PocatecniStavy.InstanceProps.IsFirstInGroup = True
        FiskalSetPrinted2.InstanceProps.IsFirstInGroup = True
        MnNastroje.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ZmenaPokladnika, PocatecniStavy, FiskalSetPrinted2, FiskalUnSetPrinted2})
        Appearance34.Image = Global.IxleZa.Pokladna.My.Resources.Resources.Tool
        mn_PrepocetZustatku.SharedPropsInternal.AppearancesSmall.Appearance = Appearance34
        mn_PrepocetZustatku.SharedPropsInternal.Caption = "Přepočet zůstatků v pokladně"
        mn_PrepocetZustatku.SharedPropsInternal.Tag = "<LS:273#>"
        Appearance31.Image = Global.IxleZa.Pokladna.My.Resources.Resources.Printer_16
        Print2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance31
        Print2.SharedPropsInternal.Caption = "Tisk"
        Print2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Print2.SharedPropsInternal.Tag = "<LS:274#>"
        LabelTool2.SharedPropsInternal.Spring = True
        ZmenaPokladnika1.SharedPropsInternal.Caption = "Změnit pokladníka"
        Appearance2.Image = Global.IxleZa.Pokladna.My.Resources.Resources.calculator_16
        Mincovka1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        Mincovka1.SharedPropsInternal.Caption = "Mincovka"
        Appearance3.Image = Global.IxleZa.Pokladna.My.Resources.Resources.Document_Move_Up1
        FiskalSetPrinted.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        FiskalSetPrinted.SharedPropsInternal.Caption = "Nastavit příznak ""Vytištěno přes fiskální modul"""
        Appearance13.Image = Global.IxleZa.Pokladna.My.Resources.Resources.Document_Delete
        FiskalUnSetPrinted.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        FiskalUnSetPrinted.SharedPropsInternal.Caption = "Odstranit příznak ""Vytištěno přes fiskální modul"""
        Appearance23.Image = Global.IxleZa.Pokladna.My.Resources.Resources._New
        AddPrijem2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23
        AddPrijem2.SharedPropsInternal.Caption = "Přijem"
        AddPrijem2.SharedPropsInternal.DescriptionOnMenu = "Nový příjmový pokladní doklad"
        Appearance30.Image = Global.IxleZa.Pokladna.My.Resources.Resources._New
        AddVydaj2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance30
        AddVydaj2.SharedPropsInternal.Caption = "Výdaj"
        AddVydaj2.SharedPropsInternal.DescriptionOnMenu = "Nový výdajový pokladní doklad"
        Appearance32.Image = Global.IxleZa.Pokladna.My.Resources.Resources._New
        AddPrevod2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance32
        AddPrevod2.SharedPropsInternal.Caption = "Převod"
        AddPrevod2.SharedPropsInternal.DescriptionOnMenu = "Nový převod mezi pokladnami"
        PocatecniStavy1.SharedPropsInternal.Caption = "Převod počátečních stavů"
        Me.IToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Edit1, Export1, Add, Delete1, MnPopUp, Aktualizovat2, MnNastroje, mn_PrepocetZustatku, Print2, LabelTool2, ZmenaPokladnika1, Mincovka1, FiskalSetPrinted, FiskalUnSetPrinted, AddPrijem2, AddVydaj2, AddPrevod2, PocatecniStavy1})
        '
        '_Panel3_Toolbars_Dock_Area_1_Right
        '
        Me._Panel3_Toolbars_Dock_Area_1_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_1_Right.BackColor = System.Drawing.Color.Transparent
        Me._Panel3_Toolbars_Dock_Area_1_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel3_Toolbars_Dock_Area_1_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_1_Right.Location = New System.Drawing.Point(931, 25)
        Me._Panel3_Toolbars_Dock_Area_1_Right.Name = "_Panel3_Toolbars_Dock_Area_1_Right"
        Me._Panel3_Toolbars_Dock_Area_1_Right.Size = New System.Drawing.Size(0, 553)
        Me._Panel3_Toolbars_Dock_Area_1_Right.ToolbarsManager = Me.IToolbar1
        '
        '_Panel3_Toolbars_Dock_Area_1_Bottom
        '
        Me._Panel3_Toolbars_Dock_Area_1_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_1_Bottom.BackColor = System.Drawing.Color.Transparent
        Me._Panel3_Toolbars_Dock_Area_1_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel3_Toolbars_Dock_Area_1_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_1_Bottom.Location = New System.Drawing.Point(0, 578)
        Me._Panel3_Toolbars_Dock_Area_1_Bottom.Name = "_Panel3_Toolbars_Dock_Area_1_Bottom"
        Me._Panel3_Toolbars_Dock_Area_1_Bottom.Size = New System.Drawing.Size(931, 0)
        Me._Panel3_Toolbars_Dock_Area_1_Bottom.ToolbarsManager = Me.IToolbar1
        '
        '_Panel3_Toolbars_Dock_Area_1_Top
        '
        Me._Panel3_Toolbars_Dock_Area_1_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_1_Top.BackColor = System.Drawing.Color.Transparent
        Me._Panel3_Toolbars_Dock_Area_1_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel3_Toolbars_Dock_Area_1_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_1_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel3_Toolbars_Dock_Area_1_Top.Name = "_Panel3_Toolbars_Dock_Area_1_Top"
        Me._Panel3_Toolbars_Dock_Area_1_Top.Size = New System.Drawing.Size(931, 25)
        Me._Panel3_Toolbars_Dock_Area_1_Top.ToolbarsManager = Me.IToolbar1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.btnInterniDoklad)
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.btnFM)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.LblCelkem)
        Me.Panel2.Controls.Add(Me.LblCaptZustatek)
        Me.Panel2.Controls.Add(Me.MenuSplitterH2)
        Me.Panel2.Controls.Add(Me.txtObratZaObdobi)
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Controls.Add(Me.MenuSplitterH1)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(932, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel2.Size = New System.Drawing.Size(193, 578)
        Me.Panel2.TabIndex = 2
        '
        'btnInterniDoklad
        '
        Appearance6.BackColor = System.Drawing.Color.LightGray
        Appearance6.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance6.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance6.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance6.BorderColor = System.Drawing.Color.DarkGray
        Appearance6.FontData.BoldAsString = "False"
        Appearance6.Image = Global.IxleZa.Pokladna.My.Resources.Resources.dollar_currency_sign__1_
        Appearance6.TextHAlignAsString = "Center"
        Appearance6.TextVAlignAsString = "Middle"
        Me.btnInterniDoklad.Appearance = Appearance6
        Me.btnInterniDoklad.AutoTranslate = True
        Me.btnInterniDoklad.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnInterniDoklad.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnInterniDoklad.Checked = False
        Me.btnInterniDoklad.Dock = System.Windows.Forms.DockStyle.Top
        Appearance7.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance7.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance7.ForeColor = System.Drawing.Color.White
        Me.btnInterniDoklad.HotTrackAppearance = Appearance7
        Me.btnInterniDoklad.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnInterniDoklad.Location = New System.Drawing.Point(10, 342)
        Me.btnInterniDoklad.Name = "btnInterniDoklad"
        Me.btnInterniDoklad.Size = New System.Drawing.Size(173, 50)
        Me.btnInterniDoklad.TabIndex = 293
        Me.btnInterniDoklad.Text = "Zaúčtovat interním dokladem"
        Me.btnInterniDoklad.UseAppStyling = False
        Me.btnInterniDoklad.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnInterniDoklad.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel6
        '
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(10, 301)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(173, 41)
        Me.Panel6.TabIndex = 292
        '
        'btnFM
        '
        Appearance9.BackColor = System.Drawing.Color.LightGray
        Appearance9.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance9.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance9.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance9.BorderColor = System.Drawing.Color.DarkGray
        Appearance9.FontData.BoldAsString = "False"
        Appearance9.TextHAlignAsString = "Center"
        Appearance9.TextVAlignAsString = "Middle"
        Me.btnFM.Appearance = Appearance9
        Me.btnFM.AutoTranslate = True
        Me.btnFM.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnFM.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnFM.Checked = False
        Me.btnFM.Dock = System.Windows.Forms.DockStyle.Top
        Appearance10.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance10.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance10.ForeColor = System.Drawing.Color.White
        Me.btnFM.HotTrackAppearance = Appearance10
        Me.btnFM.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnFM.Location = New System.Drawing.Point(10, 263)
        Me.btnFM.Name = "btnFM"
        Me.btnFM.Size = New System.Drawing.Size(173, 38)
        Me.btnFM.TabIndex = 4
        Me.btnFM.Text = "Kontrola fiskálního modulu"
        Me.btnFM.UseAppStyling = False
        Me.btnFM.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnFM.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(10, 222)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(173, 41)
        Me.Panel5.TabIndex = 3
        '
        'LblCelkem
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.FontData.SizeInPoints = 14.0!
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblCelkem.Appearance = Appearance11
        Me.LblCelkem.AutoTranslate = False
        Me.LblCelkem.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblCelkem.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblCelkem.Location = New System.Drawing.Point(10, 178)
        Me.LblCelkem.Name = "LblCelkem"
        Me.LblCelkem.Size = New System.Drawing.Size(173, 44)
        Me.LblCelkem.TabIndex = 2
        Me.LblCelkem.Text = "888 000 000,00,-"
        '
        'LblCaptZustatek
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblCaptZustatek.Appearance = Appearance12
        Me.LblCaptZustatek.AutoTranslate = True
        Me.LblCaptZustatek.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblCaptZustatek.Location = New System.Drawing.Point(10, 153)
        Me.LblCaptZustatek.Name = "LblCaptZustatek"
        Me.LblCaptZustatek.Padding = New System.Drawing.Size(0, 5)
        Me.LblCaptZustatek.Size = New System.Drawing.Size(173, 25)
        Me.LblCaptZustatek.TabIndex = 288
        Me.LblCaptZustatek.Tag = ""
        Me.LblCaptZustatek.Text = "Konečný zůstatek v pokladně"
        '
        'MenuSplitterH2
        '
        Me.MenuSplitterH2.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH2.Location = New System.Drawing.Point(10, 151)
        Me.MenuSplitterH2.Name = "MenuSplitterH2"
        Me.MenuSplitterH2.PaddingLeft = 0
        Me.MenuSplitterH2.PaddingRight = 0
        Me.MenuSplitterH2.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH2.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH2.Size = New System.Drawing.Size(173, 2)
        Me.MenuSplitterH2.TabIndex = 291
        '
        'txtObratZaObdobi
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.FontData.SizeInPoints = 14.0!
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.txtObratZaObdobi.Appearance = Appearance14
        Me.txtObratZaObdobi.AutoTranslate = False
        Me.txtObratZaObdobi.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.txtObratZaObdobi.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtObratZaObdobi.Location = New System.Drawing.Point(10, 107)
        Me.txtObratZaObdobi.Name = "txtObratZaObdobi"
        Me.txtObratZaObdobi.Size = New System.Drawing.Size(173, 44)
        Me.txtObratZaObdobi.TabIndex = 1
        Me.txtObratZaObdobi.Text = "888 000 000,00,-"
        '
        'UltraLabel2
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Appearance15.ForeColor = System.Drawing.Color.Black
        Appearance15.TextHAlignAsString = "Left"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance15
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(10, 82)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(0, 5)
        Me.UltraLabel2.Size = New System.Drawing.Size(173, 25)
        Me.UltraLabel2.TabIndex = 0
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Zůstatek za vybrané období"
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH1.Location = New System.Drawing.Point(10, 80)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(173, 2)
        Me.MenuSplitterH1.TabIndex = 290
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(931, 48)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1, 578)
        Me.Panel4.TabIndex = 435
        '
        'IxlezaCaption2
        '
        Me.IxlezaCaption2.AutoSearch = False
        Me.IxlezaCaption2.AutoTranslate = True
        Me.IxlezaCaption2.Caption = "Pokladní kniha"
        Me.IxlezaCaption2.DateFrom = IxlezaCaption2_DateFrom
        Me.IxlezaCaption2.DateFromChecked = True
        Me.IxlezaCaption2.DateTo = IxlezaCaption2_DateTo
        Me.IxlezaCaption2.DateToChecked = True
        Me.IxlezaCaption2.DefaultSearchMode = Core.Enums.MetodaHledani.AndS
        Me.IxlezaCaption2.Description = "Pokladní kniha"
        Me.IxlezaCaption2.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption2.Image = Global.IxleZa.Pokladna.My.Resources.Resources.Certificate_Secure
        Me.IxlezaCaption2.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption2.Name = "IxlezaCaption2"
        Me.IxlezaCaption2.NavigatedGrid = Nothing
        Me.IxlezaCaption2.SearchText = ""
        Me.IxlezaCaption2.Size = New System.Drawing.Size(1125, 48)
        Me.IxlezaCaption2.StartDateRange = Core.IxlezaCaption.StartDateRanges.[Default]
        Me.IxlezaCaption2.TabIndex = 0
        Me.IxlezaCaption2.TOPValue = Core.IxlezaCaption.TopSelectEnum.T5000
        Me.IxlezaCaption2.ViewBackButtonControl = False
        Me.IxlezaCaption2.ViewCaption = True
        Me.IxlezaCaption2.ViewDate = True
        Me.IxlezaCaption2.ViewDateCheck = False
        Me.IxlezaCaption2.ViewFormControlButtons = False
        Me.IxlezaCaption2.ViewGridLayout = True
        Me.IxlezaCaption2.ViewImage = True
        Me.IxlezaCaption2.ViewRefreshButton = False
        Me.IxlezaCaption2.ViewSearch = True
        Me.IxlezaCaption2.ViewSearchOptions = True
        Me.IxlezaCaption2.ViewTopSelect = False
        '
        'Pokladni_Kniha
        '
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.IxlezaCaption2)
        Me.Name = "Pokladni_Kniha"
        Me.Size = New System.Drawing.Size(1125, 626)
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel3_Fill_Panel.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
