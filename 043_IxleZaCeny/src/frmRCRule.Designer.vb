<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRCRule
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
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 0")
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("MainCol")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("InternalIndex")
        Dim UltraListViewSubItemColumn4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Index")
        Dim UltraListViewSubItemColumn5 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("PriceType")
        Dim UltraListViewSubItemColumn6 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Procento")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GoUp")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GoDown")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GoUp")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GoDown")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lstDodavatele = New Ixleza.Controls.IListView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.nmProcentaPravidlo = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.frmReferencePriceGenerator_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraLabel19 = New Ixleza.Controls.ILabel()
        Me.nmProcenta = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtNazev = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel22 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.optPrvniCena = New Ixleza.Controls.IStandardOption()
        Me.optPrumernaCena = New Ixleza.Controls.IStandardOption()
        CType(Me.lstDodavatele, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.nmProcentaPravidlo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmReferencePriceGenerator_Fill_Panel.ClientArea.SuspendLayout()
        Me.frmReferencePriceGenerator_Fill_Panel.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.nmProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstDodavatele
        '
        Me.lstDodavatele.AutoTranslate = True
        Me.lstDodavatele.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstDodavatele.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstDodavatele.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[True]
        Me.lstDodavatele.ItemSettings.SelectionType = Infragistics.Win.UltraWinListView.SelectionType.[Single]
        Me.lstDodavatele.Location = New System.Drawing.Point(0, 27)
        Me.lstDodavatele.MainColumn.AllowSorting = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstDodavatele.MainColumn.Text = "Název dodavatele"
        Me.lstDodavatele.MainColumn.VisiblePositionInDetailsView = 1
        Me.lstDodavatele.Name = "lstDodavatele"
        Me.lstDodavatele.Size = New System.Drawing.Size(647, 380)
        UltraListViewSubItemColumn1.AllowSorting = Infragistics.Win.DefaultableBoolean.[False]
        UltraListViewSubItemColumn1.Key = "SubItemColumn 0"
        UltraListViewSubItemColumn1.Text = "Zkratka"
        UltraListViewSubItemColumn1.VisiblePositionInDetailsView = 2
        UltraListViewSubItemColumn1.Width = 70
        UltraListViewSubItemColumn3.AllowSorting = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn3.HeaderAppearance = Appearance2
        UltraListViewSubItemColumn3.Key = "MainCol"
        UltraListViewSubItemColumn3.NullText = " "
        UltraListViewSubItemColumn3.ShowSortIndicators = Infragistics.Win.DefaultableBoolean.[False]
        Appearance5.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn3.SubItemAppearance = Appearance5
        UltraListViewSubItemColumn3.Text = " "
        UltraListViewSubItemColumn3.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[True]
        UltraListViewSubItemColumn3.VisiblePositionInDetailsView = 0
        UltraListViewSubItemColumn3.Width = 25
        UltraListViewSubItemColumn2.Key = "InternalIndex"
        UltraListViewSubItemColumn2.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        UltraListViewSubItemColumn2.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn2.Width = 40
        UltraListViewSubItemColumn4.Key = "Index"
        UltraListViewSubItemColumn4.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        UltraListViewSubItemColumn4.VisiblePositionInDetailsView = 4
        UltraListViewSubItemColumn5.DataType = GetType(Integer)
        UltraListViewSubItemColumn5.Key = "PriceType"
        UltraListViewSubItemColumn5.Text = "Pořadí cen"
        UltraListViewSubItemColumn5.VisiblePositionInDetailsView = 6
        UltraListViewSubItemColumn5.Width = 160
        UltraListViewSubItemColumn6.DataType = GetType(Decimal)
        UltraListViewSubItemColumn6.EditorComponent = Me.nmProcentaPravidlo
        UltraListViewSubItemColumn6.Key = "Procento"
        Appearance4.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn6.SubItemAppearance = Appearance4
        UltraListViewSubItemColumn6.Text = "% (+/-)"
        UltraListViewSubItemColumn6.VisiblePositionInDetailsView = 5
        UltraListViewSubItemColumn6.Width = 50
        Me.lstDodavatele.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn3, UltraListViewSubItemColumn2, UltraListViewSubItemColumn4, UltraListViewSubItemColumn5, UltraListViewSubItemColumn6})
        Me.lstDodavatele.TabIndex = 0
        Me.lstDodavatele.Text = "lstDodavatele"
        Me.lstDodavatele.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstDodavatele.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstDodavatele.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Me.lstDodavatele.ViewSettingsDetails.FullRowSelect = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.nmProcentaPravidlo)
        Me.Panel1.Controls.Add(Me.lstDodavatele)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 98)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(647, 407)
        Me.Panel1.TabIndex = 1
        '
        'nmProcentaPravidlo
        '
        Me.nmProcentaPravidlo.AutoSize = False
        Me.nmProcentaPravidlo.FormatString = "#0.00"
        Me.nmProcentaPravidlo.Location = New System.Drawing.Point(503, 97)
        Me.nmProcentaPravidlo.MaskInput = "-nnn.nn"
        Me.nmProcentaPravidlo.MinValue = -999.99
        Me.nmProcentaPravidlo.Name = "nmProcentaPravidlo"
        Me.nmProcentaPravidlo.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmProcentaPravidlo.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmProcentaPravidlo.Size = New System.Drawing.Size(61, 20)
        Me.nmProcentaPravidlo.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmProcentaPravidlo.TabIndex = 389
        Me.nmProcentaPravidlo.Visible = False
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 380)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel1
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Appearance6.Image = Global.IxleZa.Ceny.My.Resources.Resources.navigate_up_16
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool3.SharedPropsInternal.Caption = "Nahorů"
        Appearance7.Image = Global.IxleZa.Ceny.My.Resources.Resources.navigate_down_16
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool4.SharedPropsInternal.Caption = "Dolů"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4})
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(647, 27)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 380)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 407)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(647, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(647, 27)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'frmReferencePriceGenerator_Fill_Panel
        '
        '
        'frmReferencePriceGenerator_Fill_Panel.ClientArea
        '
        Me.frmReferencePriceGenerator_Fill_Panel.ClientArea.Controls.Add(Me.Panel1)
        Me.frmReferencePriceGenerator_Fill_Panel.ClientArea.Controls.Add(Me.Panel4)
        Me.frmReferencePriceGenerator_Fill_Panel.ClientArea.Controls.Add(Me.Panel2)
        Me.frmReferencePriceGenerator_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmReferencePriceGenerator_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmReferencePriceGenerator_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.frmReferencePriceGenerator_Fill_Panel.Name = "frmReferencePriceGenerator_Fill_Panel"
        Me.frmReferencePriceGenerator_Fill_Panel.Size = New System.Drawing.Size(647, 549)
        Me.frmReferencePriceGenerator_Fill_Panel.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.UltraLabel2)
        Me.Panel4.Controls.Add(Me.BtnCancel)
        Me.Panel4.Controls.Add(Me.BtnOK)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 505)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(647, 44)
        Me.Panel4.TabIndex = 385
        '
        'UltraLabel2
        '
        Appearance12.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance12.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraLabel2.Appearance = Appearance12
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(647, 1)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010RibbonFullSizeButton
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(565, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 6
        Me.BtnCancel.Tag = "<LS:331#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010RibbonFullSizeButton
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(487, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 5
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Uložit"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UltraLabel19)
        Me.Panel2.Controls.Add(Me.nmProcenta)
        Me.Panel2.Controls.Add(Me.txtNazev)
        Me.Panel2.Controls.Add(Me.UltraLabel22)
        Me.Panel2.Controls.Add(Me.UltraLabel3)
        Me.Panel2.Controls.Add(Me.optPrvniCena)
        Me.Panel2.Controls.Add(Me.optPrumernaCena)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel2.Size = New System.Drawing.Size(647, 98)
        Me.Panel2.TabIndex = 2
        '
        'UltraLabel19
        '
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel19.Appearance = Appearance8
        Me.UltraLabel19.AutoTranslate = True
        Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel19.Location = New System.Drawing.Point(392, 63)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(123, 20)
        Me.UltraLabel19.TabIndex = 389
        Me.UltraLabel19.Tag = ""
        Me.UltraLabel19.Text = "Navýšit nákupní cenu:"
        '
        'nmProcenta
        '
        Me.nmProcenta.AutoSize = False
        Me.nmProcenta.FormatString = "#0.00"
        Me.nmProcenta.Location = New System.Drawing.Point(521, 63)
        Me.nmProcenta.MaskInput = "-nnn.nn"
        Me.nmProcenta.MinValue = 0
        Me.nmProcenta.Name = "nmProcenta"
        Me.nmProcenta.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmProcenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmProcenta.Size = New System.Drawing.Size(61, 20)
        Me.nmProcenta.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmProcenta.TabIndex = 388
        '
        'txtNazev
        '
        Me.txtNazev.AccessibleDescription = "Editors"
        Me.txtNazev.AccessibleName = "Editors"
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BackColor2 = System.Drawing.Color.White
        Me.txtNazev.Appearance = Appearance9
        Me.txtNazev.AutoTranslate = True
        Me.txtNazev.BackColor = System.Drawing.Color.White
        Me.txtNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtNazev.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.StrongBorders
        Me.txtNazev.Location = New System.Drawing.Point(140, 12)
        Me.txtNazev.MaximumSize = New System.Drawing.Size(822, 0)
        Me.txtNazev.MaxLength = 250
        Me.txtNazev.Name = "txtNazev"
        Me.txtNazev.Size = New System.Drawing.Size(442, 19)
        Me.txtNazev.TabIndex = 386
        Me.txtNazev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel22
        '
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel22.Appearance = Appearance10
        Me.UltraLabel22.AutoTranslate = True
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel22.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel22.Location = New System.Drawing.Point(588, 63)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(22, 20)
        Me.UltraLabel22.TabIndex = 390
        Me.UltraLabel22.Tag = ""
        Me.UltraLabel22.Text = "%"
        '
        'UltraLabel3
        '
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance11
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(11, 12)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(123, 17)
        Me.UltraLabel3.TabIndex = 387
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Název pravidla:"
        '
        'optPrvniCena
        '
        Me.optPrvniCena.AutoTranslate = True
        Me.optPrvniCena.Checked = True
        Me.optPrvniCena.Location = New System.Drawing.Point(140, 37)
        Me.optPrvniCena.Name = "optPrvniCena"
        Me.optPrvniCena.Size = New System.Drawing.Size(246, 24)
        Me.optPrvniCena.TabIndex = 0
        Me.optPrvniCena.TabStop = True
        Me.optPrvniCena.Text = "Nákupní cena prvního pravidla v pořadí"
        Me.optPrvniCena.UseVisualStyleBackColor = True
        '
        'optPrumernaCena
        '
        Me.optPrumernaCena.AutoTranslate = True
        Me.optPrumernaCena.Location = New System.Drawing.Point(140, 63)
        Me.optPrumernaCena.Name = "optPrumernaCena"
        Me.optPrumernaCena.Size = New System.Drawing.Size(246, 24)
        Me.optPrumernaCena.TabIndex = 3
        Me.optPrumernaCena.Text = "Průměrná nákupní cena aktivních pravidel"
        Me.optPrumernaCena.UseVisualStyleBackColor = True
        '
        'frmRCRule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(647, 549)
        Me.Controls.Add(Me.frmReferencePriceGenerator_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmRCRule"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pravidlo výpočtu referenčí ceny"
        CType(Me.lstDodavatele, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.nmProcentaPravidlo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmReferencePriceGenerator_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.frmReferencePriceGenerator_Fill_Panel.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.nmProcenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstDodavatele As Ixleza.Controls.IListView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents frmReferencePriceGenerator_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents optPrumernaCena As Ixleza.Controls.IStandardOption
    Friend WithEvents optPrvniCena As Ixleza.Controls.IStandardOption
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents txtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel19 As Ixleza.Controls.ILabel
    Friend WithEvents nmProcenta As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel22 As Ixleza.Controls.ILabel
    Friend WithEvents nmProcentaPravidlo As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
