<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlTaskProductItems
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
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("main")
        Dim mnOptions_toolBase1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnOptions")
        Dim Add_toolBase4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Edit_toolBase3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Delete_toolBase3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim Refresh_toolBase1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Add_toolBase3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Add_Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Edit_toolBase1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Edit_Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Delete_toolBase1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Delete_Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Refresh_toolBase As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim mnOptions_toolBase As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnOptions")
        Dim Add_toolBase1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Edit_toolBase As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Delete_toolBase As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Refresh_toolBase2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlTaskProductItems))
        Dim PropertyBag As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IToolbar1 = New Ixleza.Controls.IToolbar()
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkOdsouhlaseno = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.dtOdsouhlaseno = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.cboMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkFakturovano = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.dtFakturace = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.nmCena = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel()
        Me.IxleZaGrid1 = New Core.IxleZaGrid()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.chkOdsouhlaseno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtOdsouhlaseno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFakturovano, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFakturace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_ctlTaskProductItems_Toolbars_Dock_Area_Left
        '
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Left.Name = "_ctlTaskProductItems_Toolbars_Dock_Area_Left"
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 291)
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Left.ToolbarsManager = Me.IToolbar1
        '
        'IToolbar1
        '
        Me.IToolbar1.AutoTranslate = True
        Me.IToolbar1.DesignerFlags = 1
        Me.IToolbar1.DockWithinContainer = Me
        Me.IToolbar1.ShowFullMenusDelay = 500
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        Add_toolBase4.InstanceProps.IsFirstInGroup = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {mnOptions_toolBase1, Add_toolBase4, Edit_toolBase3, Delete_toolBase3, LabelTool2, Refresh_toolBase1})
        UltraToolbar2.Text = "main"
        Me.IToolbar1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Me.IToolbar1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.IToolbar1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.IToolbar1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.IToolbar1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Add_Appearance7.Image = Global.Ixleza._7.Project.My.Resources.Resources.add
        Add_toolBase3.SharedPropsInternal.AppearancesSmall.Appearance = Add_Appearance7
        Add_toolBase3.SharedPropsInternal.Caption = "Přidat"
        Add_toolBase3.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Add_toolBase3.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        Edit_Appearance4.Image = Global.Ixleza._7.Project.My.Resources.Resources.edit
        Edit_toolBase1.SharedPropsInternal.AppearancesSmall.Appearance = Edit_Appearance4
        Edit_toolBase1.SharedPropsInternal.Caption = "Upravit"
        Edit_toolBase1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Delete_Appearance4.Image = Global.Ixleza._7.Project.My.Resources.Resources.delete
        Delete_toolBase1.SharedPropsInternal.AppearancesSmall.Appearance = Delete_Appearance4
        Delete_toolBase1.SharedPropsInternal.Caption = "Odstranit"
        Delete_toolBase1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Refresh_toolBase.SharedPropsInternal.Caption = "Aktualizovat"
        Refresh_toolBase.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        mnOptions_toolBase.SharedPropsInternal.Caption = "Možnosti"
        Delete_toolBase.InstanceProps.IsFirstInGroup = True
        Refresh_toolBase2.InstanceProps.IsFirstInGroup = True
        mnOptions_toolBase.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Add_toolBase1, Edit_toolBase, Delete_toolBase, Refresh_toolBase2})
        LabelTool1.SharedPropsInternal.Spring = True
        Me.IToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Add_toolBase3, Edit_toolBase1, Delete_toolBase1, Refresh_toolBase, mnOptions_toolBase, LabelTool1})
        '
        '_ctlTaskProductItems_Toolbars_Dock_Area_Right
        '
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(700, 25)
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Right.Name = "_ctlTaskProductItems_Toolbars_Dock_Area_Right"
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 291)
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Right.ToolbarsManager = Me.IToolbar1
        '
        '_ctlTaskProductItems_Toolbars_Dock_Area_Top
        '
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Top.Name = "_ctlTaskProductItems_Toolbars_Dock_Area_Top"
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(700, 25)
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Top.ToolbarsManager = Me.IToolbar1
        '
        '_ctlTaskProductItems_Toolbars_Dock_Area_Bottom
        '
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 316)
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Bottom.Name = "_ctlTaskProductItems_Toolbars_Dock_Area_Bottom"
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(700, 0)
        Me._ctlTaskProductItems_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.IToolbar1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkOdsouhlaseno)
        Me.Panel1.Controls.Add(Me.dtOdsouhlaseno)
        Me.Panel1.Controls.Add(Me.cboMena)
        Me.Panel1.Controls.Add(Me.chkFakturovano)
        Me.Panel1.Controls.Add(Me.dtFakturace)
        Me.Panel1.Controls.Add(Me.nmCena)
        Me.Panel1.Controls.Add(Me.UltraLabel17)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 256)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(700, 60)
        Me.Panel1.TabIndex = 168
        '
        'chkOdsouhlaseno
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.chkOdsouhlaseno.Appearance = Appearance2
        Me.chkOdsouhlaseno.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOdsouhlaseno.Location = New System.Drawing.Point(3, 9)
        Me.chkOdsouhlaseno.Name = "chkOdsouhlaseno"
        Me.chkOdsouhlaseno.Size = New System.Drawing.Size(167, 20)
        Me.chkOdsouhlaseno.TabIndex = 7
        Me.chkOdsouhlaseno.Text = "Odsouhlašeno zákazníkem"
        '
        'dtOdsouhlaseno
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Me.dtOdsouhlaseno.Appearance = Appearance3
        Me.dtOdsouhlaseno.BackColor = System.Drawing.Color.White
        Me.dtOdsouhlaseno.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtOdsouhlaseno.Enabled = False
        Me.dtOdsouhlaseno.Location = New System.Drawing.Point(176, 8)
        Me.dtOdsouhlaseno.Name = "dtOdsouhlaseno"
        Me.dtOdsouhlaseno.Size = New System.Drawing.Size(103, 21)
        Me.dtOdsouhlaseno.TabIndex = 8
        Me.dtOdsouhlaseno.Value = Nothing
        '
        'cboMena
        '
        Me.cboMena.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cboMena.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010
        Me.cboMena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMena.Location = New System.Drawing.Point(492, 31)
        Me.cboMena.Name = "cboMena"
        Me.cboMena.Size = New System.Drawing.Size(76, 21)
        Me.cboMena.TabIndex = 165
        '
        'chkFakturovano
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.chkFakturovano.Appearance = Appearance4
        Me.chkFakturovano.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkFakturovano.Location = New System.Drawing.Point(3, 31)
        Me.chkFakturovano.Name = "chkFakturovano"
        Me.chkFakturovano.Size = New System.Drawing.Size(167, 21)
        Me.chkFakturovano.TabIndex = 9
        Me.chkFakturovano.Text = "Fakturováno zákazníkovi"
        '
        'dtFakturace
        '
        Appearance5.BackColor = System.Drawing.Color.White
        Me.dtFakturace.Appearance = Appearance5
        Me.dtFakturace.BackColor = System.Drawing.Color.White
        Me.dtFakturace.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtFakturace.Enabled = False
        Me.dtFakturace.Location = New System.Drawing.Point(176, 31)
        Me.dtFakturace.Name = "dtFakturace"
        Me.dtFakturace.Size = New System.Drawing.Size(103, 21)
        Me.dtFakturace.TabIndex = 10
        Me.dtFakturace.Value = Nothing
        '
        'nmCena
        '
        Me.nmCena.FormatString = "# ### ##0.00"
        Me.nmCena.Location = New System.Drawing.Point(383, 31)
        Me.nmCena.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmCena.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmCena.MaskInput = "nnnnnnn.nn"
        Me.nmCena.MaxValue = CType(100000000.0R, Double)
        Me.nmCena.MinValue = 0
        Me.nmCena.Name = "nmCena"
        Me.nmCena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCena.Size = New System.Drawing.Size(103, 21)
        Me.nmCena.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmCena.TabIndex = 6
        '
        'UltraLabel17
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance6
        Me.UltraLabel17.Location = New System.Drawing.Point(285, 31)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(92, 21)
        Me.UltraLabel17.TabIndex = 5
        Me.UltraLabel17.Text = "Finální cena"
        '
        'IxleZaGrid1
        '
        Me.IxleZaGrid1.AddButtonText = "Nová položka"
        Me.IxleZaGrid1.ApprovingAutoCheck = False
        Me.IxleZaGrid1.ApprovingFieldDocument = ""
        Me.IxleZaGrid1.ApprovingFieldIndicator = ""
        Me.IxleZaGrid1.ApprovingVisibleFields = CType(resources.GetObject("IxleZaGrid1.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.IxleZaGrid1.AutoClipboard = True
        Me.IxleZaGrid1.AutoTranslate = True
        Me.IxleZaGrid1.CommandTimeout = 600000
        Me.IxleZaGrid1.DefaultClipboardColumn = ""
        Me.IxleZaGrid1.DefaultPageSize = 10000
        Me.IxleZaGrid1.DisplayLayout.Override.CellPadding = 1
        Me.IxleZaGrid1.DisplayLayout.Override.CellSpacing = 0
        Me.IxleZaGrid1.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.IxleZaGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IxleZaGrid1.HoldSelection = True
        Me.IxleZaGrid1.iAdapter1 = Nothing
        Me.IxleZaGrid1.iAdapter2 = Nothing
        Me.IxleZaGrid1.iChildColumn = ""
        Me.IxleZaGrid1.iDataSet = Nothing
        Me.IxleZaGrid1.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.IxleZaGrid1.InfoPanelForeColor = System.Drawing.Color.DimGray
        Me.IxleZaGrid1.iParentColumn = ""
        Me.IxleZaGrid1.iQryFind = ""
        Me.IxleZaGrid1.iQryLevel1 = ""
        Me.IxleZaGrid1.iQryLevel2 = ""
        Me.IxleZaGrid1.IsSuspended = False
        Me.IxleZaGrid1.Location = New System.Drawing.Point(0, 25)
        Me.IxleZaGrid1.Name = "IxleZaGrid1"
        Me.IxleZaGrid1.NoItemsLabel = "Žádné položky ke zobrazení"
        PropertyBag.ColumnForCount = "ID"
        PropertyBag.ColumnSortOver = "Kod_Zbozi"
        PropertyBag.CurrentPageIndex = 1
        PropertyBag.PageSize = 10000
        PropertyBag.Rows = 0
        Me.IxleZaGrid1.Pager = PropertyBag
        Me.IxleZaGrid1.PagerEnabled = False
        Me.IxleZaGrid1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.StatusBar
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
        Me.IxleZaGrid1.Size = New System.Drawing.Size(700, 231)
        Me.IxleZaGrid1.StyleSetName = "gridstyle1"
        Me.IxleZaGrid1.TabIndex = 1
        Me.IxleZaGrid1.Text = "IxleZaGrid1"
        Me.IxleZaGrid1.ViewAddButton = False
        '
        'ctlTaskProductItems
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.IxleZaGrid1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me._ctlTaskProductItems_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ctlTaskProductItems_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ctlTaskProductItems_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._ctlTaskProductItems_Toolbars_Dock_Area_Top)
        Me.Name = "ctlTaskProductItems"
        Me.Size = New System.Drawing.Size(700, 316)
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.chkOdsouhlaseno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtOdsouhlaseno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFakturovano, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFakturace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid
    Friend WithEvents IToolbar1 As Ixleza.Controls.IToolbar
    Friend WithEvents _ctlTaskProductItems_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlTaskProductItems_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlTaskProductItems_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlTaskProductItems_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkOdsouhlaseno As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents dtOdsouhlaseno As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents cboMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkFakturovano As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents dtFakturace As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents nmCena As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel

End Class
