<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmList_Skupiny
  Inherits Ixleza.Controls.IForm

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmList_Skupiny))
    Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
    Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("vzhled")
    Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Toosl")
    Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
    Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
    Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
    Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnImport")
    Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
    Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
    Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
    Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Prevod")
    Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
    Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
    Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
    Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
    Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
    Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnImport")
    Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Zámek Min a Max")
    Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
    Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
    Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnImport")
    Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
    Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
    Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim LabelTool3 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
    Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Toosl")
    Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrevodMinMax")
    Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("WSWizard")
    Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CopyLocationFromCards")
    Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrevodMinMax")
    Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("WSWizard")
    Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CopyLocationFromCards")
    Dim ControlContainerTool2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("vzhled")
    Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Uzamknout")
    Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Zámek Min a Max")
    Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Uzamknout")
    Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Odemknout")
    Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Odemknout")
    Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
    Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.Panel2 = New System.Windows.Forms.Panel()
    Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
    Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
    Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
    Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
    Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
    Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
    Me.CtlVzhled1 = New Core.ctlVzhled()
    Me.Grd = New Core.IxleZaGrid()
    Me.AxGridInfo1 = New Core.AXGridInfo()
    Me.Panel1.SuspendLayout()
    Me.Panel2.SuspendLayout()
    Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
    Me.Panel1_Fill_Panel.SuspendLayout()
    CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'IFormMainBar1
    '
    Me.IFormMainBar1.AutoTranslate = True
    Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
    Me.IFormMainBar1.DateFrom = New Date(2016, 6, 28, 12, 11, 36, 664)
    Me.IFormMainBar1.DateTo = New Date(2016, 6, 28, 12, 11, 36, 664)
    Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.None
    Me.IFormMainBar1.Description = ""
    Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
    Me.IFormMainBar1.FilterDateFrom = True
    Me.IFormMainBar1.FilterDateTo = True
    Me.IFormMainBar1.Image = Nothing
    Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
    Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
    Me.IFormMainBar1.MainToolbar = Nothing
    Me.IFormMainBar1.Name = "IFormMainBar1"
    Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
    Me.IFormMainBar1.SearchText = ""
    Me.IFormMainBar1.Size = New System.Drawing.Size(872, 35)
    Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Today
    Me.IFormMainBar1.TabIndex = 1
    Me.IFormMainBar1.Text = "Skladové karty (skupiny)"
    Me.IFormMainBar1.ViewDateSelector = False
    Me.IFormMainBar1.ViewDateSelectorTo = False
    Me.IFormMainBar1.ViewGridLayoutButton = False
    Me.IFormMainBar1.ViewSearchField = True
    Me.IFormMainBar1.ViewShowButton = True
    Me.IFormMainBar1.ViewToolBox = True
    '
    'Panel1
    '
    Me.Panel1.Controls.Add(Me.Panel2)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel1.Location = New System.Drawing.Point(0, 35)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(872, 563)
    Me.Panel1.TabIndex = 2
    '
    'Panel2
    '
    Me.Panel2.Controls.Add(Me.Panel1_Fill_Panel)
    Me.Panel2.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
    Me.Panel2.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
    Me.Panel2.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
    Me.Panel2.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
    Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel2.Location = New System.Drawing.Point(0, 0)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(872, 563)
    Me.Panel2.TabIndex = 301
    '
    'Panel1_Fill_Panel
    '
    '
    'Panel1_Fill_Panel.ClientArea
    '
    Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.CtlVzhled1)
    Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.Grd)
    Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo1)
    Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
    Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 50)
    Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
    Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(872, 513)
    Me.Panel1_Fill_Panel.TabIndex = 0
    '
    '_Panel1_Toolbars_Dock_Area_Left
    '
    Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.WhiteSmoke
    Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
    Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 50)
    Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
    Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 513)
    Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
    '
    'UltraToolbarsManager1
    '
    Me.UltraToolbarsManager1.AutoTranslate = True
    Me.UltraToolbarsManager1.DesignerFlags = 1
    Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel2
    Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
    Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
    UltraToolbar1.DockedColumn = 0
    UltraToolbar1.DockedRow = 0
    ControlContainerTool1.ControlName = "CtlVzhled1"
    ControlContainerTool1.InstanceProps.IsFirstInGroup = True
    PopupMenuTool1.InstanceProps.IsFirstInGroup = True
    ButtonTool2.InstanceProps.IsFirstInGroup = True
    ButtonTool3.InstanceProps.IsFirstInGroup = True
    PopupMenuTool3.InstanceProps.IsFirstInGroup = True
    UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ControlContainerTool1, PopupMenuTool1, ButtonTool1, ButtonTool2, ButtonTool3, PopupMenuTool2, PopupMenuTool3, LabelTool2, ButtonTool4})
    UltraToolbar1.Text = "Tools"
    Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
    Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
    Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
    Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
    Appearance2.Image = My.Resources.Edit
    ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
    ButtonTool5.SharedPropsInternal.Caption = "Otevřít"
    ButtonTool5.SharedPropsInternal.Tag = "<LS:446#>"
    ButtonTool6.SharedPropsInternal.Caption = "Převést"
    ButtonTool6.SharedPropsInternal.Tag = "<LS:447#>"
    Appearance3.Image = My.Resources.Printer_16
    ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
    ButtonTool7.SharedPropsInternal.Caption = "Tisk"
    ButtonTool7.SharedPropsInternal.Tag = "<LS:448#>"
    Appearance4.Image = My.Resources.Save_Move_Up
    ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
    ButtonTool8.SharedPropsInternal.Caption = "Export"
    ButtonTool8.SharedPropsInternal.Tag = "<LS:449#>"
    PopupMenuTool4.SharedPropsInternal.Caption = "mn_PopUp"
    PopupMenuTool4.SharedPropsInternal.Visible = False
    ButtonTool10.InstanceProps.IsFirstInGroup = True
    ButtonTool12.InstanceProps.IsFirstInGroup = True
    PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool10, ButtonTool11, PopupMenuTool5, PopupMenuTool6, ButtonTool12})
    Appearance5.Image = My.Resources.refresh_16
    ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
    ButtonTool13.SharedPropsInternal.Caption = "Aktualizovat"
    ButtonTool13.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
    ButtonTool13.SharedPropsInternal.Tag = "<LS:450#>"
    Appearance6.Image = My.Resources.Save_Move_Down1
    PopupMenuTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
    PopupMenuTool7.SharedPropsInternal.Caption = "Import"
    PopupMenuTool7.SharedPropsInternal.Tag = "<LS:451#>"
    PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool14})
    Appearance7.Image = My.Resources.Save_Move_Down1
    ButtonTool15.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
    ButtonTool15.SharedPropsInternal.Caption = "Import minim a maxim"
    ButtonTool15.SharedPropsInternal.Tag = "<LS:452#>"
    LabelTool3.SharedPropsInternal.Spring = True
    PopupMenuTool8.SharedPropsInternal.Caption = "Nástroje"
    PopupMenuTool8.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
    ButtonTool18.InstanceProps.IsFirstInGroup = True
    PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool16, ButtonTool17, ButtonTool18})
    ButtonTool19.SharedPropsInternal.Caption = "Převod minim a maxim"
    ButtonTool20.SharedPropsInternal.Caption = "Návrhář minim"
    ButtonTool21.SharedPropsInternal.Caption = "Doplnit pozice z karet do skupin"
    ControlContainerTool2.ControlName = "CtlVzhled1"
    Appearance8.Image = My.Resources.lock_24
    ButtonTool22.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
    ButtonTool22.SharedPropsInternal.Caption = "Uzamknout"
    PopupMenuTool9.SharedPropsInternal.Caption = "Zámek Min a Max"
    PopupMenuTool9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool23, ButtonTool24})
    Appearance9.Image = My.Resources.unlock_24
    ButtonTool25.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
    ButtonTool25.SharedPropsInternal.Caption = "Odemknout"
    Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, PopupMenuTool4, ButtonTool13, PopupMenuTool7, ButtonTool15, LabelTool3, PopupMenuTool8, ButtonTool19, ButtonTool20, ButtonTool21, ControlContainerTool2, ButtonTool22, PopupMenuTool9, ButtonTool25})
    '
    '_Panel1_Toolbars_Dock_Area_Right
    '
    Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.WhiteSmoke
    Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
    Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(872, 50)
    Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
    Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 513)
    Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
    '
    '_Panel1_Toolbars_Dock_Area_Bottom
    '
    Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.WhiteSmoke
    Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
    Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 563)
    Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
    Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(872, 0)
    Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
    '
    '_Panel1_Toolbars_Dock_Area_Top
    '
    Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.WhiteSmoke
    Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
    Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
    Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
    Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(872, 50)
    Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
    '
    'CtlVzhled1
    '
    Appearance1.BackColor = System.Drawing.Color.Transparent
    Appearance1.BackColor2 = System.Drawing.Color.Transparent
    Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
    Appearance1.BorderColor = System.Drawing.Color.Transparent
    Appearance1.Cursor = System.Windows.Forms.Cursors.Hand
    Appearance1.FontData.SizeInPoints = 8.0!
    Appearance1.Image = resources.GetObject("Appearance1.Image")
    Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
    Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
    Appearance1.TextHAlignAsString = "Center"
    Appearance1.TextVAlignAsString = "Middle"
    Me.CtlVzhled1.Appearance = Appearance1
    Me.CtlVzhled1.BackColor = System.Drawing.Color.Transparent
    Me.CtlVzhled1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
    Me.CtlVzhled1.Grid = Nothing
    Me.CtlVzhled1.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
    Me.CtlVzhled1.HiddenColumns = ""
    Me.CtlVzhled1.Location = New System.Drawing.Point(91, 117)
    Me.CtlVzhled1.Name = "CtlVzhled1"
    Me.CtlVzhled1.Size = New System.Drawing.Size(75, 22)
    Me.CtlVzhled1.TabIndex = 270
    '
    'Grd
    '
    Me.Grd.AddButtonText = "Nová položka"
    Me.Grd.ApprovingAutoCheck = False
    Me.Grd.ApprovingFieldDocument = ""
    Me.Grd.ApprovingFieldIndicator = ""
    Me.Grd.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
    Me.Grd.AutoClipboard = True
    Me.Grd.AutoTranslate = True
    Me.Grd.CommandTimeout = 600000
    Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mn_PopUp")
    Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
    Me.Grd.DefaultClipboardColumn = ""
    Me.Grd.DefaultPageSize = 30000
    Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Grd.HoldSelection = True
    Me.Grd.iAdapter1 = Nothing
    Me.Grd.iAdapter2 = Nothing
    Me.Grd.iChildColumn = ""
    Me.Grd.iDataSet = Nothing
    Me.Grd.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
    Me.Grd.InfoPanelForeColor = System.Drawing.Color.DimGray
    Me.Grd.iParentColumn = ""
    Me.Grd.iQryFind = ""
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
    Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Animation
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
    Me.Grd.Size = New System.Drawing.Size(872, 491)
    Me.Grd.StyleSetName = "gridstyle1"
    Me.Grd.TabIndex = 237
    Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
    Me.Grd.ViewAddButton = False
    '
    'AxGridInfo1
    '
    Me.AxGridInfo1.BackColor = System.Drawing.Color.White
    Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.AxGridInfo1.Grid = Me.Grd
    Me.AxGridInfo1.Location = New System.Drawing.Point(0, 491)
    Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
    Me.AxGridInfo1.Name = "AxGridInfo1"
    Me.AxGridInfo1.Size = New System.Drawing.Size(872, 22)
    Me.AxGridInfo1.TabIndex = 269
    Me.AxGridInfo1.ViewHidden = True
    Me.AxGridInfo1.ViewSelected = False
    Me.AxGridInfo1.ViewTimer = False
    Me.AxGridInfo1.ViewTotal = True
    Me.AxGridInfo1.ViewVisible = True
    '
    'frmList_Skupiny
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.BackColor = System.Drawing.Color.WhiteSmoke
    Me.ClientSize = New System.Drawing.Size(872, 598)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.IFormMainBar1)
    Me.Name = "frmList_Skupiny"
    Me.Tag = ""
    Me.Text = "Skladové karty (skupiny)"
    Me.Panel1.ResumeLayout(False)
    Me.Panel2.ResumeLayout(False)
    Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
    Me.Panel1_Fill_Panel.ResumeLayout(False)
    CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
  Public WithEvents Grd As Core.IxleZaGrid
  Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
  Friend WithEvents AxGridInfo1 As Core.AXGridInfo
  Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents CtlVzhled1 As Core.ctlVzhled
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
