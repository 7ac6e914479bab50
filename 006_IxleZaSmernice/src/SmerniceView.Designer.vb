<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SmerniceView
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
        Dim Tools As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Podepsat")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Podepsat")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Podepsat")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SmerniceView))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraToolbarsDockArea1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.pnRichText = New System.Windows.Forms.Panel()
        Me.pnRichText_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.TxtObsah = New System.Windows.Forms.RichTextBox()
        Me._pnRichText_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._pnRichText_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnRichText_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnRichText_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea3 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea4 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.FilesDokumenty = New Core.FilesView()
        Me.LblUpravil = New Ixleza.Controls.ILabel()
        Me.CreatedByLabel = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.BtnPodpis = New Ixleza.Controls.IStandardButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tbDefault = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage6 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.IFormMainBarExtender1 = New Ixleza.Controls.IFormMainBarExtender()
        Me.lblPodepsano = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.pnRichText.SuspendLayout()
        Me.pnRichText_Fill_Panel.ClientArea.SuspendLayout()
        Me.pnRichText_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDefault.SuspendLayout()
        Me.IFormMainBarExtender1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.UltraToolbarsDockArea1)
        Me.UltraTabPageControl7.Controls.Add(Me.pnRichText)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraToolbarsDockArea2)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraToolbarsDockArea3)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraToolbarsDockArea4)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(1, 36)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(898, 305)
        '
        'UltraToolbarsDockArea1
        '
        Me.UltraToolbarsDockArea1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea1.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me.UltraToolbarsDockArea1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea1.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea1.Name = "UltraToolbarsDockArea1"
        Me.UltraToolbarsDockArea1.Size = New System.Drawing.Size(0, 305)
        '
        'pnRichText
        '
        Me.pnRichText.Controls.Add(Me.pnRichText_Fill_Panel)
        Me.pnRichText.Controls.Add(Me._pnRichText_Toolbars_Dock_Area_Left)
        Me.pnRichText.Controls.Add(Me._pnRichText_Toolbars_Dock_Area_Right)
        Me.pnRichText.Controls.Add(Me._pnRichText_Toolbars_Dock_Area_Bottom)
        Me.pnRichText.Controls.Add(Me._pnRichText_Toolbars_Dock_Area_Top)
        Me.pnRichText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnRichText.Location = New System.Drawing.Point(0, 0)
        Me.pnRichText.Name = "pnRichText"
        Me.pnRichText.Size = New System.Drawing.Size(898, 305)
        Me.pnRichText.TabIndex = 350
        '
        'pnRichText_Fill_Panel
        '
        '
        'pnRichText_Fill_Panel.ClientArea
        '
        Me.pnRichText_Fill_Panel.ClientArea.Controls.Add(Me.TxtObsah)
        Me.pnRichText_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnRichText_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnRichText_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.pnRichText_Fill_Panel.Name = "pnRichText_Fill_Panel"
        Me.pnRichText_Fill_Panel.Size = New System.Drawing.Size(898, 280)
        Me.pnRichText_Fill_Panel.TabIndex = 0
        '
        'TxtObsah
        '
        Me.TxtObsah.BackColor = System.Drawing.Color.White
        Me.TxtObsah.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.TxtObsah, "mnPopUp")
        Me.TxtObsah.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtObsah.Location = New System.Drawing.Point(0, 0)
        Me.TxtObsah.Name = "TxtObsah"
        Me.TxtObsah.ReadOnly = True
        Me.TxtObsah.Size = New System.Drawing.Size(898, 280)
        Me.TxtObsah.TabIndex = 2
        Me.TxtObsah.Text = ""
        '
        '_pnRichText_Toolbars_Dock_Area_Left
        '
        Me._pnRichText_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnRichText_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.WhiteSmoke
        Me._pnRichText_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnRichText_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnRichText_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._pnRichText_Toolbars_Dock_Area_Left.Name = "_pnRichText_Toolbars_Dock_Area_Left"
        Me._pnRichText_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 280)
        Me._pnRichText_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.pnRichText
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Tools.DockedColumn = 0
        Tools.DockedRow = 0
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        Tools.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool2, PopupMenuTool1})
        Tools.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Tools})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance2.Image = My.Resources.Resources.Edit
        ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool1.SharedPropsInternal.Caption = "Upravit obsah směrnice"
        ButtonTool1.SharedPropsInternal.Tag = "<LS:22#>"
        ButtonTool3.SharedPropsInternal.Caption = "Export"
        ButtonTool3.SharedPropsInternal.Tag = "<LS:23#>"
        Appearance13.Image = My.Resources.Resources.RefreshB_16
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        ButtonTool5.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool5.SharedPropsInternal.Tag = "<LS:24#>"
        Appearance15.Image = My.Resources.Resources.Lock_16
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        ButtonTool6.SharedPropsInternal.Caption = "Podepsat směrnici"
        ButtonTool6.SharedPropsInternal.Tag = "<LS:25#>"
        PopupMenuTool2.SharedPropsInternal.Caption = "mnPopUp"
        PopupMenuTool2.SharedPropsInternal.Visible = False
        ButtonTool8.InstanceProps.IsFirstInGroup = True
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool3, ButtonTool5, ButtonTool6, PopupMenuTool2})
        '
        '_pnRichText_Toolbars_Dock_Area_Right
        '
        Me._pnRichText_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnRichText_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.WhiteSmoke
        Me._pnRichText_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnRichText_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnRichText_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(898, 25)
        Me._pnRichText_Toolbars_Dock_Area_Right.Name = "_pnRichText_Toolbars_Dock_Area_Right"
        Me._pnRichText_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 280)
        Me._pnRichText_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pnRichText_Toolbars_Dock_Area_Bottom
        '
        Me._pnRichText_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnRichText_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.WhiteSmoke
        Me._pnRichText_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnRichText_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnRichText_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 305)
        Me._pnRichText_Toolbars_Dock_Area_Bottom.Name = "_pnRichText_Toolbars_Dock_Area_Bottom"
        Me._pnRichText_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(898, 0)
        Me._pnRichText_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pnRichText_Toolbars_Dock_Area_Top
        '
        Me._pnRichText_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnRichText_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.WhiteSmoke
        Me._pnRichText_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnRichText_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnRichText_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnRichText_Toolbars_Dock_Area_Top.Name = "_pnRichText_Toolbars_Dock_Area_Top"
        Me._pnRichText_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(898, 25)
        Me._pnRichText_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsDockArea2
        '
        Me.UltraToolbarsDockArea2.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea2.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea2.Location = New System.Drawing.Point(898, 0)
        Me.UltraToolbarsDockArea2.Name = "UltraToolbarsDockArea2"
        Me.UltraToolbarsDockArea2.Size = New System.Drawing.Size(0, 305)
        '
        'UltraToolbarsDockArea3
        '
        Me.UltraToolbarsDockArea3.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraToolbarsDockArea3.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me.UltraToolbarsDockArea3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea3.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea3.Name = "UltraToolbarsDockArea3"
        Me.UltraToolbarsDockArea3.Size = New System.Drawing.Size(898, 0)
        '
        'UltraToolbarsDockArea4
        '
        Me.UltraToolbarsDockArea4.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea4.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea4.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me.UltraToolbarsDockArea4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea4.Location = New System.Drawing.Point(0, 305)
        Me.UltraToolbarsDockArea4.Name = "UltraToolbarsDockArea4"
        Me.UltraToolbarsDockArea4.Size = New System.Drawing.Size(898, 0)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.FilesDokumenty)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(602, 311)
        '
        'FilesDokumenty
        '
        Me.FilesDokumenty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FilesDokumenty.IDDokument = -1
        Me.FilesDokumenty.IDTypDokumentu = CType(-1, Core.IO.Files.Enums.AttachDocType)
        Me.FilesDokumenty.Location = New System.Drawing.Point(0, 0)
        Me.FilesDokumenty.Name = "FilesDokumenty"
        Me.FilesDokumenty.Size = New System.Drawing.Size(602, 311)
        Me.FilesDokumenty.TabIndex = 7
        '
        'LblUpravil
        '
        Me.LblUpravil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblUpravil.Appearance = Appearance4
        Me.LblUpravil.AutoTranslate = True
        Me.LblUpravil.Location = New System.Drawing.Point(81, 32)
        Me.LblUpravil.Name = "LblUpravil"
        Me.LblUpravil.Size = New System.Drawing.Size(655, 18)
        Me.LblUpravil.TabIndex = 355
        '
        'CreatedByLabel
        '
        Me.CreatedByLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance5.TextVAlignAsString = "Middle"
        Me.CreatedByLabel.Appearance = Appearance5
        Me.CreatedByLabel.AutoTranslate = True
        Me.CreatedByLabel.Location = New System.Drawing.Point(81, 13)
        Me.CreatedByLabel.Name = "CreatedByLabel"
        Me.CreatedByLabel.Size = New System.Drawing.Size(655, 18)
        Me.CreatedByLabel.TabIndex = 354
        '
        'UltraLabel1
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance6
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(11, 32)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(64, 18)
        Me.UltraLabel1.TabIndex = 353
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Změněno:"
        '
        'UltraLabel3
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance7
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(11, 13)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(64, 18)
        Me.UltraLabel3.TabIndex = 352
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Vytvořeno:"
        '
        'BtnPodpis
        '
        Me.BtnPodpis.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.Image = My.Resources.Resources.Lock_16
        Me.BtnPodpis.Appearance = Appearance8
        Me.BtnPodpis.AutoTranslate = True
        Me.BtnPodpis.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnPodpis.Location = New System.Drawing.Point(787, 13)
        Me.BtnPodpis.Name = "BtnPodpis"
        Me.BtnPodpis.ShowOutline = False
        Me.BtnPodpis.Size = New System.Drawing.Size(110, 37)
        Me.BtnPodpis.TabIndex = 346
        Me.BtnPodpis.Tag = "<LS:15#>"
        Me.BtnPodpis.Text = "Podepsat"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.tbDefault)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 85)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(910, 352)
        Me.Panel2.TabIndex = 351
        '
        'tbDefault
        '
        Me.tbDefault.AccessibleName = ""
        Appearance10.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance10.BackColor2 = System.Drawing.Color.White
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.GlassSharpSmooth
        Appearance10.BorderColor = System.Drawing.Color.DarkGray
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.FontData.Name = "Tahoma"
        Me.tbDefault.ActiveTabAppearance = Appearance10
        Appearance1.BackColor = System.Drawing.SystemColors.Control
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.tbDefault.Appearance = Appearance1
        Me.tbDefault.AutoTranslate = True
        Appearance11.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance11.BorderColor = System.Drawing.Color.DarkGray
        Me.tbDefault.ClientAreaAppearance = Appearance11
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage6)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl7)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl1)
        Me.tbDefault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbDefault.ImageSize = New System.Drawing.Size(24, 24)
        Me.tbDefault.Location = New System.Drawing.Point(5, 5)
        Me.tbDefault.Name = "tbDefault"
        Me.tbDefault.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbDefault.Size = New System.Drawing.Size(900, 342)
        Me.tbDefault.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Appearance3.BackColor = System.Drawing.SystemColors.Control
        Me.tbDefault.TabHeaderAreaAppearance = Appearance3
        Me.tbDefault.TabIndex = 439
        Me.tbDefault.TabPadding = New System.Drawing.Size(2, 5)
        Appearance9.Image = My.Resources.Resources.Text_Document
        UltraTab1.Appearance = Appearance9
        UltraTab1.TabPage = Me.UltraTabPageControl7
        UltraTab1.Text = "Obsah směrnice"
        Appearance14.Image = My.Resources.Resources.attachment_24
        UltraTab2.Appearance = Appearance14
        UltraTab2.Key = "POZ"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Přílohy (dokumenty)"
        Me.tbDefault.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.tbDefault.UseAppStyling = False
        Me.tbDefault.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbDefault.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(898, 305)
        '
        'UltraTabSharedControlsPage6
        '
        Me.UltraTabSharedControlsPage6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage6.Name = "UltraTabSharedControlsPage6"
        Me.UltraTabSharedControlsPage6.Size = New System.Drawing.Size(701, 285)
        '
        'IFormMainBarExtender1
        '
        Me.IFormMainBarExtender1.BackgroundImage = CType(resources.GetObject("IFormMainBarExtender1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBarExtender1.Controls.Add(Me.lblPodepsano)
        Me.IFormMainBarExtender1.Controls.Add(Me.BtnPodpis)
        Me.IFormMainBarExtender1.Controls.Add(Me.LblUpravil)
        Me.IFormMainBarExtender1.Controls.Add(Me.CreatedByLabel)
        Me.IFormMainBarExtender1.Controls.Add(Me.UltraLabel3)
        Me.IFormMainBarExtender1.Controls.Add(Me.UltraLabel1)
        Me.IFormMainBarExtender1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBarExtender1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBarExtender1.Name = "IFormMainBarExtender1"
        Me.IFormMainBarExtender1.Padding = New System.Windows.Forms.Padding(10)
        Me.IFormMainBarExtender1.Size = New System.Drawing.Size(910, 85)
        Me.IFormMainBarExtender1.TabIndex = 352
        '
        'lblPodepsano
        '
        Me.lblPodepsano.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblPodepsano.Appearance = Appearance12
        Me.lblPodepsano.AutoTranslate = True
        Me.lblPodepsano.Location = New System.Drawing.Point(81, 56)
        Me.lblPodepsano.Name = "lblPodepsano"
        Me.lblPodepsano.Size = New System.Drawing.Size(655, 18)
        Me.lblPodepsano.TabIndex = 356
        '
        'SmerniceView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.IFormMainBarExtender1)
        Me.Name = "SmerniceView"
        Me.Size = New System.Drawing.Size(910, 437)
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.pnRichText.ResumeLayout(False)
        Me.pnRichText_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.pnRichText_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDefault.ResumeLayout(False)
        Me.IFormMainBarExtender1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtObsah As System.Windows.Forms.RichTextBox
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents BtnPodpis As Ixleza.Controls.IStandardButton
    Friend WithEvents LblUpravil As Ixleza.Controls.ILabel
    Friend WithEvents CreatedByLabel As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents pnRichText As System.Windows.Forms.Panel
    Friend WithEvents pnRichText_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _pnRichText_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnRichText_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnRichText_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnRichText_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tbDefault As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage6 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraToolbarsDockArea1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea3 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea4 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents FilesDokumenty As Core.FilesView
    Friend WithEvents IFormMainBarExtender1 As Ixleza.Controls.IFormMainBarExtender
    Friend WithEvents lblPodepsano As Ixleza.Controls.ILabel

End Class
