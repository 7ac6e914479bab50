Partial Class Prehled
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents pnPrehledy As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabSestavy As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents IFormNavigator1 As Ixleza.Controls.IFormNavigator
    Friend WithEvents IFormSplitter1 As Ixleza.Controls.IFormSplitter
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUpTabs")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zavřít")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUpTabs")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zavřít")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zavřít")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetAccess")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnTree")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetAccess")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Prehled))
        Dim UltraExplorerBarGroup10 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup11 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup12 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.pnPrehledy = New System.Windows.Forms.Panel
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.TabSestavy = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.IFormNavigator1 = New Ixleza.Controls.IFormNavigator
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar
        Me.IFormSplitter1 = New Ixleza.Controls.IFormSplitter
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabSestavy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabSestavy.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.IFormNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnPrehledy
        '
        Me.pnPrehledy.Location = New System.Drawing.Point(0, 18)
        Me.pnPrehledy.Name = "pnPrehledy"
        Me.pnPrehledy.Size = New System.Drawing.Size(227, 416)
        Me.pnPrehledy.TabIndex = 0
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.pnPrehledy
        Me.UltraToolbarsManager1.MdiMergeable = False
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        UltraToolbar3.DockedRow = 0
        UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool7, ButtonTool8})
        UltraToolbar3.Text = "Tools"
        UltraToolbar3.Visible = False
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar3})
        PopupMenuTool6.SharedPropsInternal.Caption = "mnPopUpTabs"
        ButtonTool7.InstanceProps.IsFirstInGroup = True
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7})
        Appearance1.Image = My.Resources.Resources.Delete
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool5.SharedPropsInternal.Caption = "Zavřít"
        Appearance2.Image = My.Resources.Resources.Secure16
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool3.SharedPropsInternal.Caption = "Nastavit přístup"
        ButtonTool3.SharedPropsInternal.Visible = False
        PopupMenuTool3.SharedPropsInternal.Caption = "mnTree"
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool6, ButtonTool5, ButtonTool3, PopupMenuTool3})
        '
        'TabSestavy
        '
        Me.TabSestavy.AccessibleName = ""
        Appearance3.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance3.BackColor2 = System.Drawing.Color.White
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Appearance3.BorderColor = System.Drawing.Color.DarkGray
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.Name = "Tahoma"
        Me.TabSestavy.ActiveTabAppearance = Appearance3
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.TabSestavy.Appearance = Appearance4
        Me.TabSestavy.AutoTranslate = True
        Appearance5.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance5.BorderColor = System.Drawing.Color.DarkGray
        Me.TabSestavy.ClientAreaAppearance = Appearance5
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.TabSestavy, "mnPopUpTabs")
        Me.TabSestavy.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.TabSestavy.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.TabSestavy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabSestavy.Location = New System.Drawing.Point(0, 0)
        Me.TabSestavy.Name = "TabSestavy"
        Me.TabSestavy.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.TabSestavy.Size = New System.Drawing.Size(805, 503)
        Me.TabSestavy.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.TabSestavy.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.TabSestavy.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Appearance6.BackColor = System.Drawing.Color.White
        Me.TabSestavy.TabHeaderAreaAppearance = Appearance6
        Me.TabSestavy.TabIndex = 414
        Me.TabSestavy.TabPadding = New System.Drawing.Size(2, 8)
        Me.TabSestavy.UseAppStyling = False
        Me.TabSestavy.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.TabSestavy.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(805, 503)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.TabSestavy)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(240, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(805, 503)
        Me.Panel1.TabIndex = 1
        '
        'IFormNavigator1
        '
        Me.IFormNavigator1.AcceptsFocus = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.AnimationEnabled = False
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance7.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance7.FontData.Name = "Calibri"
        Appearance7.FontData.SizeInPoints = 10.0!
        Me.IFormNavigator1.Appearance = Appearance7
        Me.IFormNavigator1.AutoTranslate = True
        Me.IFormNavigator1.Dock = System.Windows.Forms.DockStyle.Left
        UltraExplorerBarGroup8.Expanded = False
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        UltraExplorerBarGroup8.Settings.AppearancesSmall.HeaderAppearance = Appearance8
        UltraExplorerBarGroup8.Text = "New Group"
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        UltraExplorerBarGroup10.Settings.AppearancesSmall.HeaderAppearance = Appearance9
        UltraExplorerBarGroup10.Text = "New Group"
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        UltraExplorerBarGroup11.Settings.AppearancesSmall.HeaderAppearance = Appearance10
        UltraExplorerBarGroup11.Text = "New Group"
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        UltraExplorerBarGroup12.Settings.AppearancesSmall.HeaderAppearance = Appearance11
        UltraExplorerBarGroup12.Text = "New Group"
        Me.IFormNavigator1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup8, UltraExplorerBarGroup10, UltraExplorerBarGroup11, UltraExplorerBarGroup12})
        Me.IFormNavigator1.GroupSettings.AllowDrag = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.GroupSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.GroupSettings.AllowItemDrop = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.GroupSettings.AllowItemUncheck = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BorderColor = System.Drawing.Color.Transparent
        Appearance12.FontData.BoldAsString = "True"
        Me.IFormNavigator1.GroupSettings.AppearancesLarge.HeaderAppearance = Appearance12
        Appearance13.BorderColor = System.Drawing.Color.Transparent
        Appearance13.BorderColor2 = System.Drawing.Color.Transparent
        Appearance13.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.FontData.UnderlineAsString = "False"
        Me.IFormNavigator1.GroupSettings.AppearancesLarge.HeaderHotTrackAppearance = Appearance13
        Appearance14.BorderColor = System.Drawing.Color.Transparent
        Appearance14.FontData.BoldAsString = "True"
        Me.IFormNavigator1.GroupSettings.AppearancesSmall.HeaderAppearance = Appearance14
        Appearance15.BorderColor = System.Drawing.Color.Transparent
        Appearance15.BorderColor2 = System.Drawing.Color.Transparent
        Appearance15.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.FontData.UnderlineAsString = "False"
        Me.IFormNavigator1.GroupSettings.AppearancesSmall.HeaderHotTrackAppearance = Appearance15
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.IFormNavigator1.GroupSettings.AppearancesSmall.ItemAreaAppearance = Appearance16
        Me.IFormNavigator1.GroupSettings.BorderStyleItemArea = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.IFormNavigator1.GroupSettings.HeaderButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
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
        Me.IFormNavigator1.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.UltraOutlookList
        Me.IFormNavigator1.GroupSpacing = 0
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance17.FontData.BoldAsString = "False"
        Me.IFormNavigator1.ItemSettings.AppearancesSmall.ActiveAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance18.FontData.BoldAsString = "False"
        Me.IFormNavigator1.ItemSettings.AppearancesSmall.Appearance = Appearance18
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance19.FontData.BoldAsString = "False"
        Me.IFormNavigator1.ItemSettings.AppearancesSmall.CheckedAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance20.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance20.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance20.BorderColor3DBase = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance20.FontData.BoldAsString = "False"
        Appearance20.FontData.UnderlineAsString = "False"
        Me.IFormNavigator1.ItemSettings.AppearancesSmall.HotTrackAppearance = Appearance20
        Me.IFormNavigator1.ItemSettings.Height = 35
        Me.IFormNavigator1.ItemSettings.HotTrackBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.IFormNavigator1.ItemSettings.HotTrackStyle = Infragistics.Win.UltraWinExplorerBar.ItemHotTrackStyle.HighlightBorderAndShadeImageArea
        Me.IFormNavigator1.ItemSettings.ReserveImageSpace = Infragistics.Win.DefaultableBoolean.[True]
        Me.IFormNavigator1.ItemSettings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.RegularCompact
        Me.IFormNavigator1.ItemSettings.UseDefaultImage = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.Location = New System.Drawing.Point(0, 35)
        Me.IFormNavigator1.Margins.Bottom = 0
        Me.IFormNavigator1.Margins.Left = 0
        Me.IFormNavigator1.Margins.Right = 0
        Me.IFormNavigator1.Margins.Top = 0
        Me.IFormNavigator1.Name = "IFormNavigator1"
        Me.IFormNavigator1.Size = New System.Drawing.Size(234, 503)
        Me.IFormNavigator1.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.VisualStudio2005Toolbox
        Me.IFormNavigator1.TabIndex = 427
        Me.IFormNavigator1.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.IFormNavigator1.UseAppStyling = False
        Me.IFormNavigator1.UseLargeGroupHeaderImages = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.ViewStyle = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.VisualStudio
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.CustomMenus = CType(resources.GetObject("IFormMainBar1.CustomMenus"), System.Collections.Generic.List(Of Ixleza.Controls.IFormMainBarCustomMenu))
        Me.IFormMainBar1.DateFrom = New Date(2015, 6, 11, 13, 6, 52, 383)
        Me.IFormMainBar1.DateTo = New Date(2015, 6, 11, 13, 6, 52, 383)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.none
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
        Me.IFormMainBar1.Size = New System.Drawing.Size(1045, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Mesic
        Me.IFormMainBar1.TabIndex = 426
        Me.IFormMainBar1.Text = "Statistiky a přehledy"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'IFormSplitter1
        '
        Me.IFormSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.IFormSplitter1.Location = New System.Drawing.Point(234, 35)
        Me.IFormSplitter1.Name = "IFormSplitter1"
        Me.IFormSplitter1.RestoreExtent = 0
        Me.IFormSplitter1.Size = New System.Drawing.Size(6, 503)
        Me.IFormSplitter1.TabIndex = 429
        Me.IFormSplitter1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'Prehled
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1045, 538)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IFormSplitter1)
        Me.Controls.Add(Me.IFormNavigator1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.KeyPreview = True
        Me.Name = "Prehled"
        Me.Tag = "<LS:120#>"
        Me.Text = "Přehledy"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabSestavy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabSestavy.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.IFormNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
