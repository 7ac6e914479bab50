<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNahled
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNahled))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim PagingInfo2 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.Grd = New Core.IxleZaGrid()
        Me.rtxtOutput = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.WebBrowser = New System.Windows.Forms.WebBrowser()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GrdContacts = New Core.IxleZaGrid()
        Me.rtxtOutputContacts = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.WebBrowserContacts = New System.Windows.Forms.WebBrowser()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnClose = New Ixleza.Controls.IFormButton()
        Me.btnStop = New Ixleza.Controls.IFormButton()
        Me.btnStart = New Ixleza.Controls.IFormButton()
        Me.btnExportToExcel = New Ixleza.Controls.IFormButton()
        Me.btnChangeView = New Ixleza.Controls.IFormButton()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UPGTotal = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.lblTotatlStepsText = New Ixleza.Controls.ILabel()
        Me.UPGCurrent = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.lblCurrentStepText = New Ixleza.Controls.ILabel()
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.ITabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rtxtOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.GrdContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rtxtOutputContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.ITabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraPanel1)
        resources.ApplyResources(Me.UltraTabPageControl1, "UltraTabPageControl1")
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        '
        'UltraPanel1
        '
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Grd)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.rtxtOutput)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.WebBrowser)
        resources.ApplyResources(Me.UltraPanel1, "UltraPanel1")
        Me.UltraPanel1.Name = "UltraPanel1"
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
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultClipboardColumn = ""
        Me.Grd.DefaultPageSize = 10000
        resources.ApplyResources(Me.Grd, "Grd")
        Me.Grd.HoldSelection = True
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.Grd.InfoPanelForeColor = System.Drawing.Color.Gray
        Me.Grd.iParentColumn = ""
        Me.Grd.iQryLevel1 = ""
        Me.Grd.iQryLevel2 = ""
        Me.Grd.IsSuspended = False
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.EllipticalProgress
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
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        'rtxtOutput
        '
        Me.rtxtOutput.AcceptsTab = True
        Me.rtxtOutput.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        resources.ApplyResources(Me.rtxtOutput, "rtxtOutput")
        Me.rtxtOutput.Name = "rtxtOutput"
        '
        'WebBrowser
        '
        resources.ApplyResources(Me.WebBrowser, "WebBrowser")
        Me.WebBrowser.Name = "WebBrowser"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.GrdContacts)
        Me.UltraTabPageControl2.Controls.Add(Me.rtxtOutputContacts)
        Me.UltraTabPageControl2.Controls.Add(Me.WebBrowserContacts)
        resources.ApplyResources(Me.UltraTabPageControl2, "UltraTabPageControl2")
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        '
        'GrdContacts
        '
        Me.GrdContacts.AddButtonText = "Nová položka"
        Me.GrdContacts.ApprovingAutoCheck = False
        Me.GrdContacts.ApprovingFieldDocument = ""
        Me.GrdContacts.ApprovingFieldIndicator = ""
        Me.GrdContacts.ApprovingVisibleFields = CType(resources.GetObject("GrdContacts.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.GrdContacts.AutoClipboard = True
        Me.GrdContacts.AutoTranslate = True
        Me.GrdContacts.CommandTimeout = 600000
        Me.GrdContacts.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdContacts.DefaultClipboardColumn = ""
        Me.GrdContacts.DefaultPageSize = 10000
        resources.ApplyResources(Me.GrdContacts, "GrdContacts")
        Me.GrdContacts.HoldSelection = True
        Me.GrdContacts.iAdapter1 = Nothing
        Me.GrdContacts.iAdapter2 = Nothing
        Me.GrdContacts.iChildColumn = ""
        Me.GrdContacts.iDataSet = Nothing
        Me.GrdContacts.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.GrdContacts.InfoPanelForeColor = System.Drawing.Color.Gray
        Me.GrdContacts.iParentColumn = ""
        Me.GrdContacts.iQryLevel1 = ""
        Me.GrdContacts.iQryLevel2 = ""
        Me.GrdContacts.IsSuspended = False
        Me.GrdContacts.Name = "GrdContacts"
        Me.GrdContacts.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo2.ColumnForCount = "ID"
        PagingInfo2.ColumnSortOver = "Kod_Zbozi"
        PagingInfo2.CurrentPageIndex = 1
        PagingInfo2.PageSize = 10000
        PagingInfo2.Rows = 0
        Me.GrdContacts.Pager = PagingInfo2
        Me.GrdContacts.PagerEnabled = False
        Me.GrdContacts.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.EllipticalProgress
        Me.GrdContacts.RowIndicatorCondition_Black = -1
        Me.GrdContacts.RowIndicatorCondition_Blue = -1
        Me.GrdContacts.RowIndicatorCondition_BlueDark = -1
        Me.GrdContacts.RowIndicatorCondition_BlueLight = -1
        Me.GrdContacts.RowIndicatorCondition_Gray = -1
        Me.GrdContacts.RowIndicatorCondition_GrayDark = -1
        Me.GrdContacts.RowIndicatorCondition_GrayLight = -1
        Me.GrdContacts.RowIndicatorCondition_Green = -1
        Me.GrdContacts.RowIndicatorCondition_GreenLight = -1
        Me.GrdContacts.RowIndicatorCondition_Red = -1
        Me.GrdContacts.RowIndicatorCondition_RedCrimson = -1
        Me.GrdContacts.RowIndicatorCondition_RedDark = -1
        Me.GrdContacts.RowIndicatorCondition_RedLight = -1
        Me.GrdContacts.RowIndicatorCondition_White = -1
        Me.GrdContacts.RowIndicatorCondition_Yelow = -1
        Me.GrdContacts.RowIndicatorCondition_YelowDark = -1
        Me.GrdContacts.RowIndicatorCondition_YelowLight = -1
        Me.GrdContacts.RowIndicatorEnabled = False
        Me.GrdContacts.RowIndicatorFieldData = ""
        Me.GrdContacts.SetDataReadOnly = True
        Me.GrdContacts.StyleSetName = "gridstyle1"
        Me.GrdContacts.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        Me.GrdContacts.ViewAddButton = False
        '
        'rtxtOutputContacts
        '
        Me.rtxtOutputContacts.AcceptsTab = True
        Me.rtxtOutputContacts.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        resources.ApplyResources(Me.rtxtOutputContacts, "rtxtOutputContacts")
        Me.rtxtOutputContacts.Name = "rtxtOutputContacts"
        '
        'WebBrowserContacts
        '
        resources.ApplyResources(Me.WebBrowserContacts, "WebBrowserContacts")
        Me.WebBrowserContacts.Name = "WebBrowserContacts"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.btnExportToExcel)
        Me.Panel1.Controls.Add(Me.btnChangeView)
        Me.Panel1.Controls.Add(Me.UltraLabel3)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnClose)
        Me.Panel3.Controls.Add(Me.btnStop)
        Me.Panel3.Controls.Add(Me.btnStart)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'btnClose
        '
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.AutoTranslate = True
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Default1
        Me.btnClose.Image = Nothing
        Me.btnClose.Name = "btnClose"
        '
        'btnStop
        '
        resources.ApplyResources(Me.btnStop, "btnStop")
        Me.btnStop.AutoTranslate = True
        Me.btnStop.BackColor = System.Drawing.Color.Transparent
        Me.btnStop.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Default1
        Me.btnStop.Image = My.Resources.Resources.Stop_32
        Me.btnStop.Name = "btnStop"
        '
        'btnStart
        '
        resources.ApplyResources(Me.btnStart, "btnStart")
        Me.btnStart.AutoTranslate = True
        Me.btnStart.BackColor = System.Drawing.Color.Transparent
        Me.btnStart.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Default1
        Me.btnStart.Image = My.Resources.Resources.play_24
        Me.btnStart.Name = "btnStart"
        '
        'btnExportToExcel
        '
        resources.ApplyResources(Me.btnExportToExcel, "btnExportToExcel")
        Me.btnExportToExcel.AutoTranslate = True
        Me.btnExportToExcel.BackColor = System.Drawing.Color.Transparent
        Me.btnExportToExcel.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Default1
        Me.btnExportToExcel.Image = My.Resources.Resources.save
        Me.btnExportToExcel.Name = "btnExportToExcel"
        '
        'btnChangeView
        '
        resources.ApplyResources(Me.btnChangeView, "btnChangeView")
        Me.btnChangeView.AutoTranslate = True
        Me.btnChangeView.BackColor = System.Drawing.Color.Transparent
        Me.btnChangeView.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Default1
        Me.btnChangeView.Image = Nothing
        Me.btnChangeView.Name = "btnChangeView"
        '
        'UltraLabel3
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel3.Appearance = Appearance1
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        resources.ApplyResources(Me.UltraLabel3, "UltraLabel3")
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.UPGTotal)
        Me.Panel2.Controls.Add(Me.lblTotatlStepsText)
        Me.Panel2.Controls.Add(Me.UPGCurrent)
        Me.Panel2.Controls.Add(Me.lblCurrentStepText)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'UPGTotal
        '
        resources.ApplyResources(Me.UPGTotal, "UPGTotal")
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.UPGTotal.Appearance = Appearance2
        Me.UPGTotal.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.Color.Gold
        Appearance4.BackColor2 = System.Drawing.Color.Orange
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UPGTotal.FillAppearance = Appearance4
        Me.UPGTotal.Name = "UPGTotal"
        Me.UPGTotal.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UPGTotal.Value = 70
        '
        'lblTotatlStepsText
        '
        resources.ApplyResources(Me.lblTotatlStepsText, "lblTotatlStepsText")
        Appearance3.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Appearance3, "Appearance4")
        Me.lblTotatlStepsText.Appearance = Appearance3
        Me.lblTotatlStepsText.AutoTranslate = True
        Me.lblTotatlStepsText.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTotatlStepsText.ForeColor = System.Drawing.Color.Gray
        Me.lblTotatlStepsText.Name = "lblTotatlStepsText"
        Me.lblTotatlStepsText.Tag = ""
        '
        'UPGCurrent
        '
        resources.ApplyResources(Me.UPGCurrent, "UPGCurrent")
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.UPGCurrent.Appearance = Appearance5
        Me.UPGCurrent.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance6.BackColor = System.Drawing.Color.Gold
        Appearance6.BackColor2 = System.Drawing.Color.Orange
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UPGCurrent.FillAppearance = Appearance6
        Me.UPGCurrent.Name = "UPGCurrent"
        Me.UPGCurrent.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UPGCurrent.Value = 70
        '
        'lblCurrentStepText
        '
        resources.ApplyResources(Me.lblCurrentStepText, "lblCurrentStepText")
        Appearance7.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.lblCurrentStepText.Appearance = Appearance7
        Me.lblCurrentStepText.AutoTranslate = True
        Me.lblCurrentStepText.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCurrentStepText.ForeColor = System.Drawing.Color.Gray
        Me.lblCurrentStepText.Name = "lblCurrentStepText"
        Me.lblCurrentStepText.Tag = ""
        '
        'UltraGridExcelExporter1
        '
        '
        'ITabControl1
        '
        Me.ITabControl1.AutoTranslate = True
        Me.ITabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl2)
        resources.ApplyResources(Me.ITabControl1, "ITabControl1")
        Me.ITabControl1.Name = "ITabControl1"
        Me.ITabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        UltraTab1.TabPage = Me.UltraTabPageControl1
        resources.ApplyResources(UltraTab1, "UltraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.TabPage = Me.UltraTabPageControl2
        resources.ApplyResources(UltraTab2, "UltraTab2")
        UltraTab2.ForceApplyResources = ""
        Me.ITabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'UltraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.UltraTabSharedControlsPage1, "UltraTabSharedControlsPage1")
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        '
        'FrmNahled
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.ITabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MinimizeBox = False
        Me.Name = "FrmNahled"
        Me.ShowIcon = False
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.PerformLayout()
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rtxtOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.GrdContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rtxtOutputContacts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.ITabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As Ixleza.Controls.IFormButton
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UPGTotal As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblTotatlStepsText As Ixleza.Controls.ILabel
    Friend WithEvents UPGCurrent As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblCurrentStepText As Ixleza.Controls.ILabel
    Friend WithEvents btnStop As Ixleza.Controls.IFormButton
    Friend WithEvents btnStart As Ixleza.Controls.IFormButton
    Friend WithEvents btnChangeView As Ixleza.Controls.IFormButton
    Friend WithEvents btnExportToExcel As Ixleza.Controls.IFormButton
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter

    Friend WithEvents ITabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents rtxtOutput As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents WebBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents WebBrowserContacts As System.Windows.Forms.WebBrowser
    Public WithEvents GrdContacts As Core.IxleZaGrid
    Friend WithEvents rtxtOutputContacts As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
