<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAutomateOrders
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAutomateOrders))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Me.IFormMainBarExtender2 = New Ixleza.Controls.IFormMainBarExtender()
        Me.PG1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.lblProgress = New Ixleza.Controls.ILabel()
        Me.IFormMainBarExtender1 = New Ixleza.Controls.IFormMainBarExtender()
        Me.chkOnlySuppliersWithEDIAutomation = New Ixleza.Controls.IStandardCheckBox()
        Me.cboTypObjednavky = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkRemoveIncorrectItems = New Ixleza.Controls.IStandardCheckBox()
        Me.chkEDISend = New Ixleza.Controls.IStandardCheckBox()
        Me.btnOdeslat = New Ixleza.Controls.NButton(Me.components)
        Me.NButton2 = New Ixleza.Controls.NButton(Me.components)
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.IxleZaGrid1 = New Core.IxleZaGrid()
        Me.cboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.IFormMainBarExtender2.SuspendLayout()
        Me.IFormMainBarExtender1.SuspendLayout()
        CType(Me.chkOnlySuppliersWithEDIAutomation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTypObjednavky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRemoveIncorrectItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEDISend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IFormMainBarExtender2
        '
        Me.IFormMainBarExtender2.BackgroundImage = CType(resources.GetObject("IFormMainBarExtender2.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBarExtender2.Controls.Add(Me.PG1)
        Me.IFormMainBarExtender2.Controls.Add(Me.lblProgress)
        Me.IFormMainBarExtender2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.IFormMainBarExtender2.Location = New System.Drawing.Point(0, 493)
        Me.IFormMainBarExtender2.Name = "IFormMainBarExtender2"
        Me.IFormMainBarExtender2.Padding = New System.Windows.Forms.Padding(10)
        Me.IFormMainBarExtender2.Size = New System.Drawing.Size(1096, 55)
        Me.IFormMainBarExtender2.TabIndex = 10
        '
        'PG1
        '
        Appearance1.BorderColor = System.Drawing.Color.SteelBlue
        Me.PG1.Appearance = Appearance1
        Me.PG1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.PG1.Dock = System.Windows.Forms.DockStyle.Top
        Appearance4.BackColor = System.Drawing.Color.DodgerBlue
        Me.PG1.FillAppearance = Appearance4
        Me.PG1.Location = New System.Drawing.Point(10, 33)
        Me.PG1.Name = "PG1"
        Me.PG1.Size = New System.Drawing.Size(1076, 8)
        Me.PG1.TabIndex = 0
        Me.PG1.Text = "[Formatted]"
        Me.PG1.TextVisible = False
        Me.PG1.UseAppStyling = False
        Me.PG1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.PG1.Value = 70
        '
        'lblProgress
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblProgress.Appearance = Appearance8
        Me.lblProgress.AutoTranslate = False
        Me.lblProgress.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblProgress.Location = New System.Drawing.Point(10, 10)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(1076, 23)
        Me.lblProgress.TabIndex = 1
        Me.lblProgress.Text = "ILabel1"
        '
        'IFormMainBarExtender1
        '
        Me.IFormMainBarExtender1.BackgroundImage = CType(resources.GetObject("IFormMainBarExtender1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBarExtender1.Controls.Add(Me.cboStredisko)
        Me.IFormMainBarExtender1.Controls.Add(Me.chkOnlySuppliersWithEDIAutomation)
        Me.IFormMainBarExtender1.Controls.Add(Me.cboTypObjednavky)
        Me.IFormMainBarExtender1.Controls.Add(Me.chkRemoveIncorrectItems)
        Me.IFormMainBarExtender1.Controls.Add(Me.chkEDISend)
        Me.IFormMainBarExtender1.Controls.Add(Me.btnOdeslat)
        Me.IFormMainBarExtender1.Controls.Add(Me.NButton2)
        Me.IFormMainBarExtender1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBarExtender1.Location = New System.Drawing.Point(0, 35)
        Me.IFormMainBarExtender1.Name = "IFormMainBarExtender1"
        Me.IFormMainBarExtender1.Padding = New System.Windows.Forms.Padding(10)
        Me.IFormMainBarExtender1.Size = New System.Drawing.Size(1096, 70)
        Me.IFormMainBarExtender1.TabIndex = 9
        '
        'chkOnlySuppliersWithEDIAutomation
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.chkOnlySuppliersWithEDIAutomation.Appearance = Appearance9
        Me.chkOnlySuppliersWithEDIAutomation.AutoTranslate = True
        Me.chkOnlySuppliersWithEDIAutomation.BackColor = System.Drawing.Color.Transparent
        Me.chkOnlySuppliersWithEDIAutomation.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkOnlySuppliersWithEDIAutomation.Location = New System.Drawing.Point(431, 39)
        Me.chkOnlySuppliersWithEDIAutomation.Name = "chkOnlySuppliersWithEDIAutomation"
        Me.chkOnlySuppliersWithEDIAutomation.Size = New System.Drawing.Size(344, 20)
        Me.chkOnlySuppliersWithEDIAutomation.TabIndex = 12
        Me.chkOnlySuppliersWithEDIAutomation.Text = "Pouze dodavatelé se zapnutou EDI automatikou"
        '
        'cboTypObjednavky
        '
        Me.cboTypObjednavky.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTypObjednavky.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboTypObjednavky.Location = New System.Drawing.Point(560, 13)
        Me.cboTypObjednavky.Name = "cboTypObjednavky"
        Me.cboTypObjednavky.Size = New System.Drawing.Size(215, 21)
        Me.cboTypObjednavky.TabIndex = 11
        Me.cboTypObjednavky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkRemoveIncorrectItems
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.chkRemoveIncorrectItems.Appearance = Appearance10
        Me.chkRemoveIncorrectItems.AutoTranslate = True
        Me.chkRemoveIncorrectItems.BackColor = System.Drawing.Color.Transparent
        Me.chkRemoveIncorrectItems.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkRemoveIncorrectItems.Checked = True
        Me.chkRemoveIncorrectItems.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRemoveIncorrectItems.Location = New System.Drawing.Point(13, 39)
        Me.chkRemoveIncorrectItems.Name = "chkRemoveIncorrectItems"
        Me.chkRemoveIncorrectItems.Size = New System.Drawing.Size(344, 20)
        Me.chkRemoveIncorrectItems.TabIndex = 10
        Me.chkRemoveIncorrectItems.Text = "Zrušit objednávku na zboží které nepotvrdí dodavatel"
        '
        'chkEDISend
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.chkEDISend.Appearance = Appearance6
        Me.chkEDISend.AutoTranslate = True
        Me.chkEDISend.BackColor = System.Drawing.Color.Transparent
        Me.chkEDISend.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkEDISend.Checked = True
        Me.chkEDISend.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEDISend.Location = New System.Drawing.Point(13, 13)
        Me.chkEDISend.Name = "chkEDISend"
        Me.chkEDISend.Size = New System.Drawing.Size(344, 20)
        Me.chkEDISend.TabIndex = 9
        Me.chkEDISend.Text = "Automaticky odeslat pomocí EDI (pokud je dostupné)"
        '
        'btnOdeslat
        '
        Me.btnOdeslat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.LightGray
        Appearance5.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance5.BackColorAlpha = Infragistics.Win.Alpha.[Transparent]
        Appearance5.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance5.BorderColor = System.Drawing.Color.DarkGray
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.Image = My.Resources.Resources.play_16
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.btnOdeslat.Appearance = Appearance5
        Me.btnOdeslat.AutoTranslate = True
        Me.btnOdeslat.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnOdeslat.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnOdeslat.Checked = False
        Me.btnOdeslat.Enabled = False
        Appearance7.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance7.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance7.ForeColor = System.Drawing.Color.White
        Me.btnOdeslat.HotTrackAppearance = Appearance7
        Me.btnOdeslat.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnOdeslat.Location = New System.Drawing.Point(914, 13)
        Me.btnOdeslat.Name = "btnOdeslat"
        Me.btnOdeslat.Size = New System.Drawing.Size(166, 44)
        Me.btnOdeslat.TabIndex = 8
        Me.btnOdeslat.Text = "Vytvořit (odeslat) objednávky k dodavatelům"
        Me.btnOdeslat.UseAppStyling = False
        Me.btnOdeslat.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnOdeslat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'NButton2
        '
        Me.NButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.Color.LightGray
        Appearance13.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance13.BackColorAlpha = Infragistics.Win.Alpha.[Transparent]
        Appearance13.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance13.BorderColor = System.Drawing.Color.DarkGray
        Appearance13.FontData.BoldAsString = "False"
        Appearance13.Image = My.Resources.Resources.Refresh_16
        Appearance13.TextHAlignAsString = "Center"
        Appearance13.TextVAlignAsString = "Middle"
        Me.NButton2.Appearance = Appearance13
        Me.NButton2.AutoTranslate = True
        Me.NButton2.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.NButton2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.NButton2.Checked = False
        Appearance14.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance14.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance14.ForeColor = System.Drawing.Color.White
        Me.NButton2.HotTrackAppearance = Appearance14
        Me.NButton2.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.NButton2.Location = New System.Drawing.Point(781, 13)
        Me.NButton2.Name = "NButton2"
        Me.NButton2.Size = New System.Drawing.Size(127, 44)
        Me.NButton2.TabIndex = 7
        Me.NButton2.Text = "Načíst potřebu objednání"
        Me.NButton2.UseAppStyling = False
        Me.NButton2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.NButton2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 4, 8, 12, 4, 51, 881)
        Me.IFormMainBar1.DateTo = New Date(2016, 4, 8, 12, 4, 51, 881)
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
        Me.IFormMainBar1.Size = New System.Drawing.Size(1096, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.AktualniRok
        Me.IFormMainBar1.TabIndex = 8
        Me.IFormMainBar1.Text = "EDI - Automatické zpracování objednávek"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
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
        Me.IxleZaGrid1.Location = New System.Drawing.Point(0, 105)
        Me.IxleZaGrid1.Name = "IxleZaGrid1"
        Me.IxleZaGrid1.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.IxleZaGrid1.Pager = PagingInfo1
        Me.IxleZaGrid1.PagerEnabled = False
        Me.IxleZaGrid1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Indeterminate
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
        Me.IxleZaGrid1.Size = New System.Drawing.Size(1096, 388)
        Me.IxleZaGrid1.StyleSetName = "gridstyle1"
        Me.IxleZaGrid1.TabIndex = 12
        Me.IxleZaGrid1.Text = "IxleZaGrid1"
        Me.IxleZaGrid1.ViewAddButton = False
        '
        'cboStredisko
        '
        Me.cboStredisko.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboStredisko.Location = New System.Drawing.Point(339, 13)
        Me.cboStredisko.Name = "cboStredisko"
        Me.cboStredisko.Size = New System.Drawing.Size(215, 21)
        Me.cboStredisko.TabIndex = 13
        Me.cboStredisko.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frmAutomateOrders
        '
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1096, 548)
        Me.Controls.Add(Me.IxleZaGrid1)
        Me.Controls.Add(Me.IFormMainBarExtender2)
        Me.Controls.Add(Me.IFormMainBarExtender1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Name = "frmAutomateOrders"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.IFormMainBarExtender2.ResumeLayout(False)
        Me.IFormMainBarExtender1.ResumeLayout(False)
        Me.IFormMainBarExtender1.PerformLayout()
        CType(Me.chkOnlySuppliersWithEDIAutomation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTypObjednavky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRemoveIncorrectItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEDISend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NButton1 As Ixleza.Controls.NButton
    Friend WithEvents NButton2 As Ixleza.Controls.NButton
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents IFormMainBarExtender1 As Ixleza.Controls.IFormMainBarExtender
    Friend WithEvents btnOdeslat As Ixleza.Controls.NButton
    Friend WithEvents IFormMainBarExtender2 As Ixleza.Controls.IFormMainBarExtender
    Friend WithEvents chkEDISend As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkRemoveIncorrectItems As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents PG1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblProgress As Ixleza.Controls.ILabel
    Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid
    Friend WithEvents cboTypObjednavky As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkOnlySuppliersWithEDIAutomation As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
