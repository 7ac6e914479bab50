<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class setExport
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTreeColumnSet1 As Infragistics.Win.UltraWinTree.UltraTreeColumnSet = New Infragistics.Win.UltraWinTree.UltraTreeColumnSet()
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode2 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode3 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode4 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode5 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode6 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode7 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode8 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode9 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(setExport))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.IPanel1 = New Ixleza.Controls.IPanel()
        Me.propertyGridSet = New System.Windows.Forms.PropertyGrid()
        Me.treeConfigMenu = New Ixleza.Controls.ITreeView()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.NFORMButtonPanelContainer = New System.Windows.Forms.Panel()
        Me.btnSaveDefaultValues = New Ixleza.Controls.IFormButton()
        Me.btnDefaultValueSet = New Ixleza.Controls.IFormButton()
        Me.btnCancelSet = New Ixleza.Controls.IFormButton()
        Me.btnSaveSet = New Ixleza.Controls.IFormButton()
        Me.btnArchivSeparator = New Ixleza.Controls.ILabel()
        Me.btnApproveSeparator = New Ixleza.Controls.ILabel()
        Me.btnUctovaniSeparator = New Ixleza.Controls.ILabel()
        Me.btnUhradySeparator = New Ixleza.Controls.ILabel()
        Me.btnExportSeparator = New Ixleza.Controls.ILabel()
        Me.btnPrintSeparator = New Ixleza.Controls.ILabel()
        Me.btnOKSeparator = New Ixleza.Controls.ILabel()
        Me.IPanel1.ClientArea.SuspendLayout()
        Me.IPanel1.SuspendLayout()
        CType(Me.treeConfigMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NFORMButtonPanelContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'IPanel1
        '
        '
        'IPanel1.ClientArea
        '
        Me.IPanel1.ClientArea.Controls.Add(Me.propertyGridSet)
        Me.IPanel1.ClientArea.Controls.Add(Me.treeConfigMenu)
        Me.IPanel1.ClientArea.Controls.Add(Me.IFormMainBar1)
        Me.IPanel1.ClientArea.Controls.Add(Me.NFORMButtonPanelContainer)
        Me.IPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IPanel1.Location = New System.Drawing.Point(0, 0)
        Me.IPanel1.Name = "IPanel1"
        Me.IPanel1.Size = New System.Drawing.Size(1030, 617)
        Me.IPanel1.TabIndex = 388
        '
        'propertyGridSet
        '
        Me.propertyGridSet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.propertyGridSet.Location = New System.Drawing.Point(245, 35)
        Me.propertyGridSet.Name = "propertyGridSet"
        Me.propertyGridSet.Size = New System.Drawing.Size(785, 538)
        Me.propertyGridSet.TabIndex = 402
        '
        'treeConfigMenu
        '
        Appearance1.FontData.Name = "Tahoma"
        Me.treeConfigMenu.Appearance = Appearance1
        Me.treeConfigMenu.AutoTranslateColumns = True
        Me.treeConfigMenu.AutoTranslateItems = True
        Me.treeConfigMenu.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        UltraTreeColumnSet1.CellWrapText = Infragistics.Win.DefaultableBoolean.[True]
        Me.treeConfigMenu.ColumnSettings.RootColumnSet = UltraTreeColumnSet1
        Me.treeConfigMenu.DisplayStyle = Infragistics.Win.UltraWinTree.UltraTreeDisplayStyle.WindowsVista
        Me.treeConfigMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.treeConfigMenu.HideExpansionIndicators = CType(1, Infragistics.Win.UltraWinTree.HideExpansionIndicators)
        Me.treeConfigMenu.HideSelection = False
        Me.treeConfigMenu.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.treeConfigMenu.Location = New System.Drawing.Point(0, 35)
        Me.treeConfigMenu.Name = "treeConfigMenu"
        Me.treeConfigMenu.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        Me.treeConfigMenu.NodeConnectorStyle = CType(1, Infragistics.Win.UltraWinTree.NodeConnectorStyle)
        UltraTreeNode1.Key = "partner0"
        UltraTreeNode1.Text = "Ceníky a stavy zásob"
        UltraTreeNode2.Key = "key0"
        UltraTreeNode3.Key = "key5"
        UltraTreeNode3.Text = "Caesar"
        UltraTreeNode4.Key = "key1"
        UltraTreeNode4.Text = "Helios Orange"
        UltraTreeNode5.Key = "key2"
        UltraTreeNode5.Text = "Money S3"
        UltraTreeNode6.Key = "key3"
        UltraTreeNode6.Text = "Money S4"
        UltraTreeNode7.Key = "key6"
        UltraTreeNode7.Text = "Pohoda"
        UltraTreeNode8.Key = "key7"
        UltraTreeNode8.Text = "Symfonia"
        UltraTreeNode9.Key = "key4"
        UltraTreeNode9.Text = "Uživatelský export"
        UltraTreeNode2.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode3, UltraTreeNode4, UltraTreeNode5, UltraTreeNode6, UltraTreeNode7, UltraTreeNode8, UltraTreeNode9})
        UltraTreeNode2.Text = "Účetnictví"
        Me.treeConfigMenu.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode1, UltraTreeNode2})
        Override1.HotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Appearance9.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance9.FontData.UnderlineAsString = "True"
        Override1.HotTrackingNodeAppearance = Appearance9
        Override1.Sort = CType(1, Infragistics.Win.UltraWinTree.SortType)
        Me.treeConfigMenu.Override = Override1
        Me.treeConfigMenu.Size = New System.Drawing.Size(245, 538)
        Me.treeConfigMenu.TabIndex = 399
        Me.treeConfigMenu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = CType(New Date(2016, 5, 20, 11, 24, 41, 404), Object)
        Me.IFormMainBar1.DateTo = CType(New Date(2016, 5, 20, 11, 24, 41, 404), Object)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.All
        Me.IFormMainBar1.Description = ""
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = My.Resources.Resources.Options_32
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(24, 24)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(1030, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Today
        Me.IFormMainBar1.TabIndex = 398
        Me.IFormMainBar1.Text = "Nastavení pro export"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'NFORMButtonPanelContainer
        '
        Me.NFORMButtonPanelContainer.BackColor = System.Drawing.Color.Gainsboro
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnSaveDefaultValues)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnDefaultValueSet)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnCancelSet)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnSaveSet)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnArchivSeparator)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnApproveSeparator)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnUctovaniSeparator)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnUhradySeparator)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnExportSeparator)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnPrintSeparator)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnOKSeparator)
        Me.NFORMButtonPanelContainer.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.NFORMButtonPanelContainer.Location = New System.Drawing.Point(0, 573)
        Me.NFORMButtonPanelContainer.Name = "NFORMButtonPanelContainer"
        Me.NFORMButtonPanelContainer.Padding = New System.Windows.Forms.Padding(5)
        Me.NFORMButtonPanelContainer.Size = New System.Drawing.Size(1030, 44)
        Me.NFORMButtonPanelContainer.TabIndex = 393
        '
        'btnSaveDefaultValues
        '
        Me.btnSaveDefaultValues.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveDefaultValues.AutoTranslate = True
        Me.btnSaveDefaultValues.BackColor = System.Drawing.Color.Transparent
        Me.btnSaveDefaultValues.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Enhanced
        Me.btnSaveDefaultValues.Enabled = False
        Me.btnSaveDefaultValues.Image = Nothing
        Me.btnSaveDefaultValues.Location = New System.Drawing.Point(235, 8)
        Me.btnSaveDefaultValues.Name = "btnSaveDefaultValues"
        Me.btnSaveDefaultValues.Size = New System.Drawing.Size(221, 28)
        Me.btnSaveDefaultValues.TabIndex = 304
        Me.btnSaveDefaultValues.Text = "Uložení výchozích hodnot"
        '
        'btnDefaultValueSet
        '
        Me.btnDefaultValueSet.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDefaultValueSet.AutoTranslate = True
        Me.btnDefaultValueSet.BackColor = System.Drawing.Color.Transparent
        Me.btnDefaultValueSet.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Enhanced
        Me.btnDefaultValueSet.Enabled = False
        Me.btnDefaultValueSet.Image = Nothing
        Me.btnDefaultValueSet.Location = New System.Drawing.Point(8, 8)
        Me.btnDefaultValueSet.Name = "btnDefaultValueSet"
        Me.btnDefaultValueSet.Size = New System.Drawing.Size(221, 28)
        Me.btnDefaultValueSet.TabIndex = 303
        Me.btnDefaultValueSet.Text = "Nastavení výchozích hodnot"
        '
        'btnCancelSet
        '
        Me.btnCancelSet.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelSet.AutoTranslate = True
        Me.btnCancelSet.BackColor = System.Drawing.Color.Transparent
        Me.btnCancelSet.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Enhanced
        Me.btnCancelSet.Image = Nothing
        Me.btnCancelSet.Location = New System.Drawing.Point(947, 8)
        Me.btnCancelSet.Name = "btnCancelSet"
        Me.btnCancelSet.Size = New System.Drawing.Size(75, 28)
        Me.btnCancelSet.TabIndex = 302
        Me.btnCancelSet.Text = "Storno"
        '
        'btnSaveSet
        '
        Me.btnSaveSet.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveSet.AutoTranslate = True
        Me.btnSaveSet.BackColor = System.Drawing.Color.Transparent
        Me.btnSaveSet.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Enhanced
        Me.btnSaveSet.Image = Nothing
        Me.btnSaveSet.Location = New System.Drawing.Point(866, 8)
        Me.btnSaveSet.Name = "btnSaveSet"
        Me.btnSaveSet.Size = New System.Drawing.Size(75, 28)
        Me.btnSaveSet.TabIndex = 301
        Me.btnSaveSet.Text = "Uložit"
        '
        'btnArchivSeparator
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.btnArchivSeparator.Appearance = Appearance2
        Me.btnArchivSeparator.AutoTranslate = True
        Me.btnArchivSeparator.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnArchivSeparator.Location = New System.Drawing.Point(997, 5)
        Me.btnArchivSeparator.Name = "btnArchivSeparator"
        Me.btnArchivSeparator.Size = New System.Drawing.Size(4, 34)
        Me.btnArchivSeparator.TabIndex = 34
        Me.btnArchivSeparator.Visible = False
        '
        'btnApproveSeparator
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.btnApproveSeparator.Appearance = Appearance3
        Me.btnApproveSeparator.AutoTranslate = True
        Me.btnApproveSeparator.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnApproveSeparator.Location = New System.Drawing.Point(1001, 5)
        Me.btnApproveSeparator.Name = "btnApproveSeparator"
        Me.btnApproveSeparator.Size = New System.Drawing.Size(4, 34)
        Me.btnApproveSeparator.TabIndex = 33
        Me.btnApproveSeparator.Visible = False
        '
        'btnUctovaniSeparator
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.btnUctovaniSeparator.Appearance = Appearance4
        Me.btnUctovaniSeparator.AutoTranslate = True
        Me.btnUctovaniSeparator.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnUctovaniSeparator.Location = New System.Drawing.Point(1005, 5)
        Me.btnUctovaniSeparator.Name = "btnUctovaniSeparator"
        Me.btnUctovaniSeparator.Size = New System.Drawing.Size(4, 34)
        Me.btnUctovaniSeparator.TabIndex = 38
        Me.btnUctovaniSeparator.Visible = False
        '
        'btnUhradySeparator
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.btnUhradySeparator.Appearance = Appearance5
        Me.btnUhradySeparator.AutoTranslate = True
        Me.btnUhradySeparator.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnUhradySeparator.Location = New System.Drawing.Point(1009, 5)
        Me.btnUhradySeparator.Name = "btnUhradySeparator"
        Me.btnUhradySeparator.Size = New System.Drawing.Size(4, 34)
        Me.btnUhradySeparator.TabIndex = 36
        Me.btnUhradySeparator.Visible = False
        '
        'btnExportSeparator
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.btnExportSeparator.Appearance = Appearance6
        Me.btnExportSeparator.AutoTranslate = True
        Me.btnExportSeparator.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExportSeparator.Location = New System.Drawing.Point(1013, 5)
        Me.btnExportSeparator.Name = "btnExportSeparator"
        Me.btnExportSeparator.Size = New System.Drawing.Size(4, 34)
        Me.btnExportSeparator.TabIndex = 30
        Me.btnExportSeparator.Visible = False
        '
        'btnPrintSeparator
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.btnPrintSeparator.Appearance = Appearance7
        Me.btnPrintSeparator.AutoTranslate = True
        Me.btnPrintSeparator.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrintSeparator.Location = New System.Drawing.Point(1017, 5)
        Me.btnPrintSeparator.Name = "btnPrintSeparator"
        Me.btnPrintSeparator.Size = New System.Drawing.Size(4, 34)
        Me.btnPrintSeparator.TabIndex = 28
        Me.btnPrintSeparator.Visible = False
        '
        'btnOKSeparator
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.btnOKSeparator.Appearance = Appearance8
        Me.btnOKSeparator.AutoTranslate = True
        Me.btnOKSeparator.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnOKSeparator.Location = New System.Drawing.Point(1021, 5)
        Me.btnOKSeparator.Name = "btnOKSeparator"
        Me.btnOKSeparator.Size = New System.Drawing.Size(4, 34)
        Me.btnOKSeparator.TabIndex = 26
        '
        'setExport
        '
        Me.ClientSize = New System.Drawing.Size(1030, 617)
        Me.Controls.Add(Me.IPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "setExport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nastavení exportu"
        Me.IPanel1.ClientArea.ResumeLayout(False)
        Me.IPanel1.ResumeLayout(False)
        CType(Me.treeConfigMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NFORMButtonPanelContainer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IPanel1 As Ixleza.Controls.IPanel
    Friend WithEvents NFORMButtonPanelContainer As System.Windows.Forms.Panel

    Private WithEvents btnArchivSeparator As Ixleza.Controls.ILabel
    Private WithEvents btnApproveSeparator As Ixleza.Controls.ILabel
    Private WithEvents btnUctovaniSeparator As Ixleza.Controls.ILabel
    Private WithEvents btnUhradySeparator As Ixleza.Controls.ILabel
    Private WithEvents btnExportSeparator As Ixleza.Controls.ILabel
    Private WithEvents btnPrintSeparator As Ixleza.Controls.ILabel
    Private WithEvents btnOKSeparator As Ixleza.Controls.ILabel
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents propertyGridSet As System.Windows.Forms.PropertyGrid
    Friend WithEvents treeConfigMenu As Ixleza.Controls.ITreeView
    Friend WithEvents btnDefaultValueSet As Ixleza.Controls.IFormButton
    Friend WithEvents btnCancelSet As Ixleza.Controls.IFormButton
    Friend WithEvents btnSaveSet As Ixleza.Controls.IFormButton
    Friend WithEvents btnSaveDefaultValues As Ixleza.Controls.IFormButton
End Class
