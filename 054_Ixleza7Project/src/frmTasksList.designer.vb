<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTasksList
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
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTasksList))
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlTaskList3 = New Ixleza._7.Project.ctlTaskList()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlTaskList2 = New Ixleza._7.Project.ctlTaskList()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlTaskList1 = New Ixleza._7.Project.ctlTaskList()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlTaskListByUser1 = New Ixleza._7.Project.ctlTaskListByUser()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAdd = New Ixleza.Controls.IFormButton()
        Me.tbItems = New Ixleza.Controls.ITab()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.frmTasksList_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.IFormSplitter1 = New Ixleza.Controls.IFormSplitter()
        Me.CtlTaskPreview1 = New Ixleza._7.Project.ctlTaskPreview()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.tbItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbItems.SuspendLayout()
        Me.frmTasksList_Fill_Panel.ClientArea.SuspendLayout()
        Me.frmTasksList_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.CtlTaskList3)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(0, 35)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(612, 486)
        '
        'CtlTaskList3
        '
        Me.CtlTaskList3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlTaskList3.iListStyle = Core.NETCore.Project.Enums.ListGroupStyle.Attached
        Me.CtlTaskList3.Location = New System.Drawing.Point(0, 0)
        Me.CtlTaskList3.Name = "CtlTaskList3"
        Me.CtlTaskList3.Size = New System.Drawing.Size(612, 486)
        Me.CtlTaskList3.TabIndex = 0
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.CtlTaskList2)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(612, 486)
        '
        'CtlTaskList2
        '
        Me.CtlTaskList2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlTaskList2.iListStyle = Core.NETCore.Project.Enums.ListGroupStyle.Watching
        Me.CtlTaskList2.Location = New System.Drawing.Point(0, 0)
        Me.CtlTaskList2.Name = "CtlTaskList2"
        Me.CtlTaskList2.Size = New System.Drawing.Size(612, 486)
        Me.CtlTaskList2.TabIndex = 0
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.CtlTaskList1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(612, 486)
        '
        'CtlTaskList1
        '
        Me.CtlTaskList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlTaskList1.iListStyle = Core.NETCore.Project.Enums.ListGroupStyle.MyGroup
        Me.CtlTaskList1.Location = New System.Drawing.Point(0, 0)
        Me.CtlTaskList1.Name = "CtlTaskList1"
        Me.CtlTaskList1.Size = New System.Drawing.Size(612, 486)
        Me.CtlTaskList1.TabIndex = 0
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.CtlTaskListByUser1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(612, 486)
        '
        'CtlTaskListByUser1
        '
        Me.CtlTaskListByUser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlTaskListByUser1.Location = New System.Drawing.Point(0, 0)
        Me.CtlTaskListByUser1.Name = "CtlTaskListByUser1"
        Me.CtlTaskListByUser1.Size = New System.Drawing.Size(612, 486)
        Me.CtlTaskListByUser1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.btnAdd)
        Me.Panel1.Controls.Add(Me.tbItems)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(612, 521)
        Me.Panel1.TabIndex = 1
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.AutoTranslate = True
        Me.btnAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnAdd.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Office2007
        Me.btnAdd.Image = Global.Ixleza._7.Project.My.Resources.Resources.add
        Me.btnAdd.Location = New System.Drawing.Point(527, 4)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(82, 28)
        Me.btnAdd.TabIndex = 4
        Me.btnAdd.Text = "Nový"
        '
        'tbItems
        '
        Appearance9.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance9.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance9.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Me.tbItems.ActiveTabAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance10.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance10.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance10.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Appearance10.FontData.Name = "Calibri"
        Appearance10.FontData.SizeInPoints = 9.0!
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.tbItems.Appearance = Appearance10
        Me.tbItems.AutoTranslate = True
        Me.tbItems.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbItems.Controls.Add(Me.UltraTabPageControl4)
        Me.tbItems.Controls.Add(Me.UltraTabPageControl5)
        Me.tbItems.Controls.Add(Me.UltraTabPageControl6)
        Me.tbItems.Controls.Add(Me.UltraTabPageControl1)
        Me.tbItems.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance11.BorderColor = System.Drawing.Color.Transparent
        Appearance11.BorderColor2 = System.Drawing.Color.Transparent
        Appearance11.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.tbItems.HotTrackAppearance = Appearance11
        Me.tbItems.ImageSize = New System.Drawing.Size(38, 16)
        Me.tbItems.InterTabSpacing = New Infragistics.Win.DefaultableInteger(0)
        Me.tbItems.Location = New System.Drawing.Point(0, 0)
        Me.tbItems.Name = "tbItems"
        Appearance12.BackColor = System.Drawing.Color.Gainsboro
        Appearance12.BorderColor = System.Drawing.Color.Transparent
        Appearance12.BorderColor2 = System.Drawing.Color.Transparent
        Appearance12.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance12.FontData.BoldAsString = "False"
        Me.tbItems.SelectedTabAppearance = Appearance12
        Me.tbItems.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbItems.Size = New System.Drawing.Size(612, 521)
        Me.tbItems.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbItems.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbItems.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Classic
        Me.tbItems.TabButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005DockTabButton
        Appearance13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbItems.TabHeaderAreaAppearance = Appearance13
        Me.tbItems.TabIndex = 5
        Me.tbItems.TabPadding = New System.Drawing.Size(10, 8)
        Me.tbItems.TabPageMargins.Bottom = 0
        Me.tbItems.TabPageMargins.Left = 0
        Me.tbItems.TabPageMargins.Right = 0
        Me.tbItems.TabPageMargins.Top = 1
        UltraTab4.Key = "Attached"
        UltraTab4.TabPage = Me.UltraTabPageControl6
        UltraTab4.Text = "Účastním se"
        UltraTab2.Key = "Watching"
        UltraTab2.TabPage = Me.UltraTabPageControl5
        UltraTab2.Text = "Sledované"
        UltraTab3.Key = "MyGroup"
        UltraTab3.TabPage = Me.UltraTabPageControl4
        UltraTab3.Text = "Moje skupina"
        UltraTab1.Key = "Preview"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Přehled podle uživatelů"
        Me.tbItems.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4, UltraTab2, UltraTab3, UltraTab1})
        Me.tbItems.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDIPlus
        Me.tbItems.UseAppStyling = False
        Me.tbItems.UseOsThemes = False
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(612, 486)
        '
        'frmTasksList_Fill_Panel
        '
        '
        'frmTasksList_Fill_Panel.ClientArea
        '
        Me.frmTasksList_Fill_Panel.ClientArea.Controls.Add(Me.Panel1)
        Me.frmTasksList_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmTasksList_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmTasksList_Fill_Panel.Location = New System.Drawing.Point(0, 35)
        Me.frmTasksList_Fill_Panel.Name = "frmTasksList_Fill_Panel"
        Me.frmTasksList_Fill_Panel.Size = New System.Drawing.Size(612, 521)
        Me.frmTasksList_Fill_Panel.TabIndex = 0
        '
        'IFormSplitter1
        '
        Me.IFormSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.IFormSplitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.IFormSplitter1.Location = New System.Drawing.Point(612, 35)
        Me.IFormSplitter1.Name = "IFormSplitter1"
        Me.IFormSplitter1.RestoreExtent = 471
        Me.IFormSplitter1.Size = New System.Drawing.Size(6, 521)
        Me.IFormSplitter1.TabIndex = 174
        Me.IFormSplitter1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'CtlTaskPreview1
        '
        Me.CtlTaskPreview1.AutoScroll = True
        Me.CtlTaskPreview1.AutoScrollMargin = New System.Drawing.Size(0, 10)
        Me.CtlTaskPreview1.BackColor = System.Drawing.Color.White
        Me.CtlTaskPreview1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CtlTaskPreview1.Location = New System.Drawing.Point(618, 35)
        Me.CtlTaskPreview1.MinimumSize = New System.Drawing.Size(450, 0)
        Me.CtlTaskPreview1.Name = "CtlTaskPreview1"
        Me.CtlTaskPreview1.Size = New System.Drawing.Size(450, 521)
        Me.CtlTaskPreview1.TabIndex = 173
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 5, 25, 11, 37, 52, 837)
        Me.IFormMainBar1.DateTo = New Date(2016, 5, 25, 11, 37, 52, 837)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.InHeader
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
        Me.IFormMainBar1.Size = New System.Drawing.Size(1068, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.CurrentYear
        Me.IFormMainBar1.TabIndex = 175
        Me.IFormMainBar1.Text = "Úkoly"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = True
        Me.IFormMainBar1.ViewShowButton = True
        Me.IFormMainBar1.ViewToolBox = True
        '
        'frmTasksList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1068, 556)
        Me.Controls.Add(Me.frmTasksList_Fill_Panel)
        Me.Controls.Add(Me.IFormSplitter1)
        Me.Controls.Add(Me.CtlTaskPreview1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Name = "frmTasksList"
        Me.Text = "Úkoly"
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.tbItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbItems.ResumeLayout(False)
        Me.frmTasksList_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.frmTasksList_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents frmTasksList_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents IFormSplitter1 As Ixleza.Controls.IFormSplitter
    Friend WithEvents CtlTaskPreview1 As ctlTaskPreview
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents CtlTaskList1 As ctlTaskList
    Friend WithEvents CtlTaskList2 As ctlTaskList
    Friend WithEvents CtlTaskList3 As ctlTaskList
    Friend WithEvents btnAdd As Ixleza.Controls.IFormButton
    Friend WithEvents tbItems As Ixleza.Controls.ITab
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlTaskListByUser1 As ctlTaskListByUser
End Class
