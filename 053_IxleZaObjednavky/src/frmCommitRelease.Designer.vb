<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCommitRelease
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim AppearanceButtonSmall As Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCommitRelease))
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Appearance2 = New Infragistics.Win.Appearance()
        UltraExplorerBarGroup2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        UltraExplorerBarItem1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        UltraExplorerBarItem2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        AppearanceButtonSmall = New Infragistics.Win.Appearance()
        Appearance11 = New Infragistics.Win.Appearance()
        Appearance12 = New Infragistics.Win.Appearance()
        Appearance13 = New Infragistics.Win.Appearance()
        Appearance14 = New Infragistics.Win.Appearance()
        Appearance15 = New Infragistics.Win.Appearance()
        Appearance16 = New Infragistics.Win.Appearance()
        Appearance17 = New Infragistics.Win.Appearance()
        Appearance18 = New Infragistics.Win.Appearance()
        Appearance19 = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlCommitReleaseBySupplier1 = New ctlCommitReleaseBySupplier()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlCommitReleaseByCustomer1 = New ctlCommitReleaseByCustomer()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.frmCommitRelease_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.ITabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter()
        Me.IFormNavigator1 = New Ixleza.Controls.IFormNavigator()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.frmCommitRelease_Fill_Panel.ClientArea.SuspendLayout()
        Me.frmCommitRelease_Fill_Panel.SuspendLayout()
        CType(Me.ITabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITabControl1.SuspendLayout()
        CType(Me.IFormNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.CtlCommitReleaseBySupplier1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(626, 369)
        '
        'CtlCommitReleaseBySupplier1
        '
        Me.CtlCommitReleaseBySupplier1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlCommitReleaseBySupplier1.Location = New System.Drawing.Point(0, 0)
        Me.CtlCommitReleaseBySupplier1.Name = "CtlCommitReleaseBySupplier1"
        Me.CtlCommitReleaseBySupplier1.Size = New System.Drawing.Size(626, 369)
        Me.CtlCommitReleaseBySupplier1.TabIndex = 0
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.CtlCommitReleaseByCustomer1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(626, 362)
        '
        'CtlCommitReleaseByCustomer1
        '
        Me.CtlCommitReleaseByCustomer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlCommitReleaseByCustomer1.Location = New System.Drawing.Point(0, 0)
        Me.CtlCommitReleaseByCustomer1.Name = "CtlCommitReleaseByCustomer1"
        Me.CtlCommitReleaseByCustomer1.Size = New System.Drawing.Size(626, 362)
        Me.CtlCommitReleaseByCustomer1.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnCancel)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 404)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(854, 44)
        Me.Panel6.TabIndex = 2
        '
        'UltraLabel7
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance1
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(854, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(772, 9)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 1
        Me.BtnCancel.Tag = "<LS:324#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 3, 22, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 3, 22, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.None
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resize_32
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(854, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.CurrentMonth
        Me.ICaptionEditForm1.TabIndex = 505
        Me.ICaptionEditForm1.Text = "Potvrzení expedice"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'frmCommitRelease_Fill_Panel
        '
        '
        'frmCommitRelease_Fill_Panel.ClientArea
        '
        Me.frmCommitRelease_Fill_Panel.ClientArea.Controls.Add(Me.ITabControl1)
        Me.frmCommitRelease_Fill_Panel.ClientArea.Controls.Add(Me.UltraSplitter1)
        Me.frmCommitRelease_Fill_Panel.ClientArea.Controls.Add(Me.IFormNavigator1)
        Me.frmCommitRelease_Fill_Panel.ClientArea.Controls.Add(Me.ICaptionEditForm1)
        Me.frmCommitRelease_Fill_Panel.ClientArea.Controls.Add(Me.Panel6)
        Me.frmCommitRelease_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmCommitRelease_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmCommitRelease_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.frmCommitRelease_Fill_Panel.Name = "frmCommitRelease_Fill_Panel"
        Me.frmCommitRelease_Fill_Panel.Size = New System.Drawing.Size(854, 448)
        Me.frmCommitRelease_Fill_Panel.TabIndex = 0
        '
        'ITabControl1
        '
        Me.ITabControl1.AutoTranslate = True
        Me.ITabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.ITabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ITabControl1.Location = New System.Drawing.Point(228, 35)
        Me.ITabControl1.Name = "ITabControl1"
        Me.ITabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.ITabControl1.Size = New System.Drawing.Size(626, 369)
        Me.ITabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Excel
        Me.ITabControl1.TabIndex = 508
        UltraTab1.Key = "BySupplier"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "BySupplier"
        UltraTab2.Key = "ByCustomer"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "ByCustomer"
        Me.ITabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(626, 369)
        '
        'UltraSplitter1
        '
        Me.UltraSplitter1.Location = New System.Drawing.Point(222, 35)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 0
        Me.UltraSplitter1.Size = New System.Drawing.Size(6, 369)
        Me.UltraSplitter1.TabIndex = 507
        '
        'IFormNavigator1
        '
        Me.IFormNavigator1.AcceptsFocus = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.AnimationEnabled = False
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance2.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance2.FontData.Name = "Calibri"
        Appearance2.FontData.SizeInPoints = 10.0!
        Me.IFormNavigator1.Appearance = Appearance2
        Me.IFormNavigator1.AutoTranslate = True
        Me.IFormNavigator1.Dock = System.Windows.Forms.DockStyle.Left
        UltraExplorerBarItem1.Key = "BySupplier"
        UltraExplorerBarItem1.Text = "Po dodavatelích"
        UltraExplorerBarItem2.Key = "ByCustomer"
        UltraExplorerBarItem2.Text = "Po zákaznících"
        UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2})
        UltraExplorerBarGroup2.Key = "Commit"
        AppearanceButtonSmall.Image = resources.GetObject("Appearance3.Image")
        UltraExplorerBarGroup2.Settings.AppearancesSmall.HeaderAppearance = AppearanceButtonSmall
        UltraExplorerBarGroup2.Text = "Potvrdit expedici"
        Me.IFormNavigator1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup2})
        Me.IFormNavigator1.GroupSettings.AllowDrag = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.GroupSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.GroupSettings.AllowItemDrop = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.GroupSettings.AllowItemUncheck = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BorderColor = System.Drawing.Color.Transparent
        Appearance11.FontData.BoldAsString = "True"
        Me.IFormNavigator1.GroupSettings.AppearancesLarge.HeaderAppearance = Appearance11
        Appearance12.BorderColor = System.Drawing.Color.Transparent
        Appearance12.BorderColor2 = System.Drawing.Color.Transparent
        Appearance12.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.FontData.UnderlineAsString = "False"
        Me.IFormNavigator1.GroupSettings.AppearancesLarge.HeaderHotTrackAppearance = Appearance12
        Appearance13.BorderColor = System.Drawing.Color.Transparent
        Appearance13.FontData.BoldAsString = "True"
        Me.IFormNavigator1.GroupSettings.AppearancesSmall.HeaderAppearance = Appearance13
        Appearance14.BorderColor = System.Drawing.Color.Transparent
        Appearance14.BorderColor2 = System.Drawing.Color.Transparent
        Appearance14.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.FontData.UnderlineAsString = "False"
        Me.IFormNavigator1.GroupSettings.AppearancesSmall.HeaderHotTrackAppearance = Appearance14
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.IFormNavigator1.GroupSettings.AppearancesSmall.ItemAreaAppearance = Appearance15
        Me.IFormNavigator1.GroupSettings.BorderStyleItemArea = Infragistics.Win.UIElementBorderStyle.None
        Me.IFormNavigator1.GroupSettings.HeaderButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.IFormNavigator1.GroupSettings.HotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.IFormNavigator1.GroupSettings.ItemAreaInnerMargins.Bottom = 0
        Me.IFormNavigator1.GroupSettings.ItemAreaInnerMargins.Left = 0
        Me.IFormNavigator1.GroupSettings.ItemAreaInnerMargins.Right = 0
        Me.IFormNavigator1.GroupSettings.ItemAreaInnerMargins.Top = 0
        Me.IFormNavigator1.GroupSettings.ItemAreaOuterMargins.Bottom = 0
        Me.IFormNavigator1.GroupSettings.ItemAreaOuterMargins.Left = 0
        Me.IFormNavigator1.GroupSettings.ItemAreaOuterMargins.Right = 0
        Me.IFormNavigator1.GroupSettings.ItemAreaOuterMargins.Top = 0
        Me.IFormNavigator1.GroupSettings.ShowExpansionIndicator = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.Office2010
        Me.IFormNavigator1.GroupSpacing = 0
        Me.IFormNavigator1.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[True]
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance16.FontData.BoldAsString = "False"
        Me.IFormNavigator1.ItemSettings.AppearancesSmall.ActiveAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance17.FontData.BoldAsString = "False"
        Me.IFormNavigator1.ItemSettings.AppearancesSmall.Appearance = Appearance17
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance18.FontData.BoldAsString = "False"
        Me.IFormNavigator1.ItemSettings.AppearancesSmall.CheckedAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance19.FontData.BoldAsString = "False"
        Appearance19.FontData.UnderlineAsString = "False"
        Me.IFormNavigator1.ItemSettings.AppearancesSmall.HotTrackAppearance = Appearance19
        Me.IFormNavigator1.ItemSettings.Height = 35
        Me.IFormNavigator1.ItemSettings.HotTrackBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.IFormNavigator1.ItemSettings.HotTrackStyle = Infragistics.Win.UltraWinExplorerBar.ItemHotTrackStyle.TacticalOffice2010
        Me.IFormNavigator1.ItemSettings.ReserveImageSpace = Infragistics.Win.DefaultableBoolean.[True]
        Me.IFormNavigator1.ItemSettings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Button
        Me.IFormNavigator1.ItemSettings.UseDefaultImage = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.Location = New System.Drawing.Point(0, 35)
        Me.IFormNavigator1.Margins.Bottom = 0
        Me.IFormNavigator1.Margins.Left = 0
        Me.IFormNavigator1.Margins.Right = 0
        Me.IFormNavigator1.Margins.Top = 0
        Me.IFormNavigator1.Name = "IFormNavigator1"
        Me.IFormNavigator1.Size = New System.Drawing.Size(222, 369)
        Me.IFormNavigator1.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.VisualStudio2005Toolbox
        Me.IFormNavigator1.TabIndex = 506
        Me.IFormNavigator1.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.IFormNavigator1.UseAppStyling = False
        Me.IFormNavigator1.UseLargeGroupHeaderImages = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.ViewStyle = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.Office2007ReservedSpace
        '
        'frmCommitRelease
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(854, 448)
        Me.Controls.Add(Me.frmCommitRelease_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCommitRelease"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:311#>"
        Me.Text = "Potvrzení expedice"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.frmCommitRelease_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.frmCommitRelease_Fill_Panel.ResumeLayout(False)
        CType(Me.ITabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITabControl1.ResumeLayout(False)
        CType(Me.IFormNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents frmCommitRelease_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents IFormNavigator1 As Ixleza.Controls.IFormNavigator
    Friend WithEvents ITabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents CtlCommitReleaseBySupplier1 As ctlCommitReleaseBySupplier
    Friend WithEvents CtlCommitReleaseByCustomer1 As ctlCommitReleaseByCustomer

End Class
