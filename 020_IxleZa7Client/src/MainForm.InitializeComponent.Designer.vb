Partial Class MainForm
    Inherits Ixleza.Controls.IMDIForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Program")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("ImportTools")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Zobrazit")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Nápověda")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("pmOblibene")
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.pnSmallHeader = New Infragistics.Win.Misc.UltraPanel
        Me.CtlRemoteProcessInfo1 = New Core.ctlRemoteProcessInfo
        Me.lblEshopOrders = New Ixleza.Controls.ILabel
        Me.lblCaption = New Ixleza.Controls.ILabel
        Me.lblCallCenter = New Ixleza.Controls.ILabel
        Me.MenuSplitterV7 = New Ixleza.Controls.MenuSplitterV
        Me.btnStredisko = New Ixleza.Controls.IStandardDropdownButton
        Me.toolbarNavigation = New Ixleza.Controls.IToolbar
        Me.pnLargeHeader = New Infragistics.Win.Misc.UltraPanel
        Me.lblWarnInfo = New Ixleza.Controls.ILabel
        Me.lblMessages = New Ixleza.Controls.ILabel
        Me.btnMessages = New Ixleza.Controls.IStandardDropdownButton
        Me.mnMessages = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.pnMessages = New Infragistics.Win.Misc.UltraPanel
        Me.CtlSystemMessages1 = New IxleZa.Comunicator.ctlSystemMessages
        Me.MenuSplitterV8 = New Ixleza.Controls.MenuSplitterV
        Me.lblChatMessages = New Ixleza.Controls.ILabel
        Me.btnChatMessages = New Ixleza.Controls.IStandardDropdownButton
        Me.mnChat = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.pnChat = New Infragistics.Win.Misc.UltraPanel
        Me.CtlSystemMessages2 = New IxleZa.Comunicator.ctlSystemMessages
        Me.MenuSplitterV11 = New Ixleza.Controls.MenuSplitterV
        Me.UltraDropDownButton5 = New Ixleza.Controls.IStandardDropdownButton
        Me.UltraDropDownButton4 = New Ixleza.Controls.IStandardDropdownButton
        Me.UltraDropDownButton6 = New Ixleza.Controls.IStandardDropdownButton
        Me.UltraDropDownButton7 = New Ixleza.Controls.IStandardDropdownButton
        Me.btnPanely = New Ixleza.Controls.IStandardDropdownButton
        Me.UltraDropDownButton8 = New Ixleza.Controls.IStandardDropdownButton
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.btnCentrumZprav = New Ixleza.Controls.IStandardButton
        Me.btnDashboard = New Ixleza.Controls.IStandardButton
        Me.btnHomePage = New Ixleza.Controls.IStandardButton
        Me.MenuSplitterV6 = New Ixleza.Controls.MenuSplitterV
        Me.btnSklad = New Ixleza.Controls.IStandardDropdownButton
        Me.MenuSplitterV2 = New Ixleza.Controls.MenuSplitterV
        Me.btnUzivatel = New Ixleza.Controls.IStandardDropdownButton
        Me.btnPersonalSetting = New Ixleza.Controls.IStandardButton
        Me.btnTerminalOff = New Ixleza.Controls.IStandardButton
        Me.btnMinimizeWokplace = New Ixleza.Controls.IStandardButton
        Me.btnTerminalOn = New Ixleza.Controls.IStandardButton
        Me.btnMaxWokplace = New Ixleza.Controls.IStandardButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.UltraPanel3 = New Infragistics.Win.Misc.UltraPanel
        Me.CtlResourcesState1 = New Core.ctlResourcesState
        Me.lblConnectionState = New Ixleza.Controls.ILabel
        Me.MenuSplitterV5 = New Ixleza.Controls.MenuSplitterV
        Me.lblVerze = New Ixleza.Controls.ILabel
        Me.MenuSplitterV3 = New Ixleza.Controls.MenuSplitterV
        Me.btnLock = New Ixleza.Controls.IStandardButton
        Me.MenuSplitterV4 = New Ixleza.Controls.MenuSplitterV
        Me.pnProgress = New System.Windows.Forms.Panel
        Me.pgrCurrent = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.btnCancelOps = New Ixleza.Controls.IStandardButton
        Me.btnExit = New Ixleza.Controls.IStandardButton
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.UltraTabbedMdiManager1 = New Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager(Me.components)
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel6_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me._Panel6_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel6_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel6_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel6_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.MainFormMenuPanel1 = New MainFormMenuPanel
        Me.MainFormMenu1 = New MainFormMenu
        Me.MainFormPanel1 = New MainFormPanel(Me.components)
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter
        Me.MainFormPanel2 = New MainFormPanel(Me.components)
        Me.MainFormFavorites1 = New MainFormFavorites
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._frmProgress_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._frmProgress_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._frmProgress_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._frmProgress_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me.ImdiDockControls1 = New Ixleza.Controls.IMDIDockControls(Me.components)
        Me._MainFormUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._MainFormUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._MainFormUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._MainFormUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._MainFormAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.ImdiFormStatusBar1 = New Ixleza.Controls.IMDIFormStatusBar
        Me.pnSmallHeader.ClientArea.SuspendLayout()
        Me.pnSmallHeader.SuspendLayout()
        CType(Me.toolbarNavigation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnLargeHeader.ClientArea.SuspendLayout()
        Me.pnLargeHeader.SuspendLayout()
        Me.pnMessages.ClientArea.SuspendLayout()
        Me.pnMessages.SuspendLayout()
        Me.pnChat.ClientArea.SuspendLayout()
        Me.pnChat.SuspendLayout()
        Me.UltraPanel3.ClientArea.SuspendLayout()
        Me.UltraPanel3.SuspendLayout()
        Me.pnProgress.SuspendLayout()
        CType(Me.UltraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel6_Fill_Panel.SuspendLayout()
        Me.MainFormPanel1.SuspendLayout()
        Me.MainFormPanel2.SuspendLayout()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImdiDockControls1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnSmallHeader
        '
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(130, Byte), Integer))
        Appearance22.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.ForeColor = System.Drawing.Color.White
        Me.pnSmallHeader.Appearance = Appearance22
        '
        'pnSmallHeader.ClientArea
        '
        Me.pnSmallHeader.ClientArea.Controls.Add(Me.CtlRemoteProcessInfo1)
        Me.pnSmallHeader.ClientArea.Controls.Add(Me.lblEshopOrders)
        Me.pnSmallHeader.ClientArea.Controls.Add(Me.lblCaption)
        Me.pnSmallHeader.ClientArea.Controls.Add(Me.lblCallCenter)
        Me.pnSmallHeader.ClientArea.Controls.Add(Me.MenuSplitterV7)
        Me.pnSmallHeader.ClientArea.Controls.Add(Me.btnStredisko)
        Me.pnSmallHeader.ClientArea.Controls.Add(Me.MenuSplitterV6)
        Me.pnSmallHeader.ClientArea.Controls.Add(Me.btnSklad)
        Me.pnSmallHeader.ClientArea.Controls.Add(Me.MenuSplitterV2)
        Me.pnSmallHeader.ClientArea.Controls.Add(Me.btnUzivatel)
        Me.pnSmallHeader.ClientArea.Controls.Add(Me.btnPersonalSetting)
        Me.pnSmallHeader.ClientArea.Controls.Add(Me.btnTerminalOff)
        Me.pnSmallHeader.ClientArea.Controls.Add(Me.btnMinimizeWokplace)
        Me.pnSmallHeader.ClientArea.Controls.Add(Me.btnTerminalOn)
        Me.pnSmallHeader.ClientArea.Controls.Add(Me.btnMaxWokplace)
        Me.pnSmallHeader.ClientArea.Controls.Add(Me.Panel3)
        Me.pnSmallHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnSmallHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnSmallHeader.Name = "pnSmallHeader"
        Me.pnSmallHeader.Size = New System.Drawing.Size(1178, 25)
        Me.pnSmallHeader.TabIndex = 26
        '
        'CtlRemoteProcessInfo1
        '
        Me.CtlRemoteProcessInfo1.BackColor = System.Drawing.Color.Transparent
        Me.CtlRemoteProcessInfo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlRemoteProcessInfo1.ForeColor = System.Drawing.Color.Gainsboro
        Me.CtlRemoteProcessInfo1.Location = New System.Drawing.Point(112, 0)
        Me.CtlRemoteProcessInfo1.Name = "CtlRemoteProcessInfo1"
        Me.CtlRemoteProcessInfo1.Size = New System.Drawing.Size(288, 24)
        Me.CtlRemoteProcessInfo1.TabIndex = 463
        '
        'lblEshopOrders
        '
        Appearance52.BackColor = System.Drawing.Color.Crimson
        Appearance52.BackColor2 = System.Drawing.Color.Firebrick
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance52.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance52.FontData.BoldAsString = "False"
        Appearance52.FontData.SizeInPoints = 10.0!
        Appearance52.ForeColor = System.Drawing.Color.White
        Appearance52.Image = My.Resources.Resources.Warning_16
        Appearance52.TextHAlignAsString = "Center"
        Appearance52.TextVAlignAsString = "Middle"
        Me.lblEshopOrders.Appearance = Appearance52
        Me.lblEshopOrders.AutoSize = True
        Me.lblEshopOrders.AutoTranslate = False
        Me.lblEshopOrders.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblEshopOrders.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblEshopOrders.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblEshopOrders.Location = New System.Drawing.Point(400, 0)
        Me.lblEshopOrders.Name = "lblEshopOrders"
        Me.lblEshopOrders.Padding = New System.Drawing.Size(5, 0)
        Me.lblEshopOrders.Size = New System.Drawing.Size(143, 24)
        Me.lblEshopOrders.TabIndex = 464
        Me.lblEshopOrders.Text = "Nové objednávky"
        Me.lblEshopOrders.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDIPlus
        Me.lblEshopOrders.Visible = False
        '
        'lblCaption
        '
        Appearance66.BackColor = System.Drawing.Color.Transparent
        Appearance66.FontData.BoldAsString = "False"
        Appearance66.FontData.SizeInPoints = 8.0!
        Appearance66.Image = My.Resources.Resources._16x16_seven
        Appearance66.TextHAlignAsString = "Center"
        Appearance66.TextVAlignAsString = "Middle"
        Me.lblCaption.Appearance = Appearance66
        Me.lblCaption.AutoSize = True
        Me.lblCaption.AutoTranslate = True
        Me.lblCaption.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCaption.Location = New System.Drawing.Point(0, 0)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Padding = New System.Drawing.Size(10, 0)
        Me.lblCaption.Size = New System.Drawing.Size(112, 24)
        Me.lblCaption.TabIndex = 462
        Me.lblCaption.Text = "Verze: 7.1.270"
        Me.lblCaption.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDIPlus
        Me.lblCaption.Visible = False
        '
        'lblCallCenter
        '
        Appearance64.BackColor = System.Drawing.Color.Transparent
        Appearance64.FontData.BoldAsString = "False"
        Appearance64.FontData.SizeInPoints = 8.0!
        Appearance64.ForeColor = System.Drawing.Color.White
        Appearance64.Image = My.Resources.Resources.phone_22
        Appearance64.TextHAlignAsString = "Center"
        Appearance64.TextVAlignAsString = "Middle"
        Me.lblCallCenter.Appearance = Appearance64
        Me.lblCallCenter.AutoSize = True
        Me.lblCallCenter.AutoTranslate = True
        Me.lblCallCenter.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCallCenter.Location = New System.Drawing.Point(543, 0)
        Me.lblCallCenter.Name = "lblCallCenter"
        Me.lblCallCenter.Padding = New System.Drawing.Size(10, 0)
        Me.lblCallCenter.Size = New System.Drawing.Size(112, 24)
        Me.lblCallCenter.TabIndex = 422
        Me.lblCallCenter.Text = "Verze: 7.1.270"
        Me.lblCallCenter.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDIPlus
        '
        'MenuSplitterV7
        '
        Me.MenuSplitterV7.BackColor = System.Drawing.Color.Transparent
        Me.MenuSplitterV7.Dock = System.Windows.Forms.DockStyle.Right
        Me.MenuSplitterV7.Location = New System.Drawing.Point(655, 0)
        Me.MenuSplitterV7.Name = "MenuSplitterV7"
        Me.MenuSplitterV7.PaddingBottom = 0
        Me.MenuSplitterV7.PaddingTop = 0
        Me.MenuSplitterV7.PanelColor1 = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(145, Byte), Integer))
        Me.MenuSplitterV7.PanelColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.MenuSplitterV7.Size = New System.Drawing.Size(2, 24)
        Me.MenuSplitterV7.TabIndex = 457
        '
        'btnStredisko
        '
        Appearance54.BackColor = System.Drawing.Color.Transparent
        Appearance54.BorderColor = System.Drawing.Color.Transparent
        Appearance54.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Me.btnStredisko.Appearance = Appearance54
        Me.btnStredisko.AutoSize = True
        Me.btnStredisko.AutoTranslate = True
        Me.btnStredisko.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnStredisko.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStredisko.Dock = System.Windows.Forms.DockStyle.Right
        Appearance63.BackColor = System.Drawing.Color.DarkGray
        Appearance63.BackColor2 = System.Drawing.Color.Gray
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance63.BorderColor = System.Drawing.Color.Gray
        Appearance63.ForeColor = System.Drawing.Color.White
        Me.btnStredisko.HotTrackAppearance = Appearance63
        Me.btnStredisko.Location = New System.Drawing.Point(657, 0)
        Me.btnStredisko.Name = "btnStredisko"
        Me.btnStredisko.Padding = New System.Drawing.Size(5, 0)
        Me.btnStredisko.PopupItemKey = "pmStredisko"
        Me.btnStredisko.PopupItemProvider = Me.toolbarNavigation
        Appearance56.BackColor = System.Drawing.Color.DimGray
        Appearance56.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance56.ForeColor = System.Drawing.Color.White
        Me.btnStredisko.PressedAppearance = Appearance56
        Me.btnStredisko.ShowFocusRect = False
        Me.btnStredisko.ShowOutline = False
        Me.btnStredisko.Size = New System.Drawing.Size(98, 24)
        Me.btnStredisko.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.btnStredisko.TabIndex = 2
        Me.btnStredisko.Text = "001 - Brno"
        Me.btnStredisko.UseAppStyling = False
        Me.btnStredisko.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'toolbarNavigation
        '
        Me.toolbarNavigation.AutoTranslate = True
        Me.toolbarNavigation.DesignerFlags = 1
        Me.toolbarNavigation.DockWithinContainer = Me.pnLargeHeader.ClientArea
        Me.toolbarNavigation.MdiMergeable = False
        Appearance53.BackColor = System.Drawing.Color.White
        Appearance53.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.toolbarNavigation.MenuSettings.Appearance = Appearance53
        Appearance62.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance62.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.toolbarNavigation.MenuSettings.IconAreaAppearance = Appearance62
        Me.toolbarNavigation.MenuSettings.PopupStyle = Infragistics.Win.UltraWinToolbars.PopupStyle.Office2007
        Appearance48.ForeColor = System.Drawing.Color.Black
        Me.toolbarNavigation.NavigationToolbar.MenuSettings.Appearance = Appearance48
        PopupMenuTool5.InstanceProps.IsFirstInGroup = True
        Me.toolbarNavigation.NavigationToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool3, PopupMenuTool6, PopupMenuTool4, PopupMenuTool5})
        Appearance49.BackColor = System.Drawing.Color.Transparent
        Appearance49.BackColor2 = System.Drawing.Color.Transparent
        Me.toolbarNavigation.NavigationToolbar.Settings.Appearance = Appearance49
        Me.toolbarNavigation.NavigationToolbar.Settings.BackButtonAppearance = Appearance50
        Me.toolbarNavigation.NavigationToolbar.Settings.BackButtonHotTrackedAppearance = Appearance51
        Me.toolbarNavigation.NavigationToolbar.Settings.BackButtonPressedAppearance = Appearance57
        Appearance58.BackColor = System.Drawing.Color.Transparent
        Appearance58.BackColor2 = System.Drawing.Color.Transparent
        Me.toolbarNavigation.NavigationToolbar.Settings.ButtonAreaAppearance = Appearance58
        Me.toolbarNavigation.NavigationToolbar.Settings.ForwardButtonAppearance = Appearance59
        Me.toolbarNavigation.NavigationToolbar.Settings.ForwardButtonHotTrackedAppearance = Appearance60
        Me.toolbarNavigation.NavigationToolbar.Settings.ForwardButtonPressedAppearance = Appearance65
        Me.toolbarNavigation.NavigationToolbar.Settings.PaddingBottom = 0
        Me.toolbarNavigation.NavigationToolbar.Settings.PaddingLeft = 0
        Me.toolbarNavigation.NavigationToolbar.Settings.PaddingRight = 0
        Me.toolbarNavigation.NavigationToolbar.Settings.PaddingTop = 0
        Me.toolbarNavigation.NavigationToolbar.Settings.RecentHistoryButtonAppearance = Appearance67
        Me.toolbarNavigation.NavigationToolbar.Settings.RecentHistoryButtonHotTrackedAppearance = Appearance68
        Me.toolbarNavigation.NavigationToolbar.Settings.RecentHistoryButtonPressedAppearance = Appearance69
        Appearance61.ForeColor = System.Drawing.Color.White
        Me.toolbarNavigation.NavigationToolbar.Settings.ToolAppearance = Appearance61
        Me.toolbarNavigation.NavigationToolbar.Settings.ToolSpacing = -5
        Me.toolbarNavigation.NavigationToolbar.Settings.UseLargeImages = Infragistics.Win.DefaultableBoolean.[False]
        Me.toolbarNavigation.ShowFullMenusDelay = 500
        Me.toolbarNavigation.ShowQuickCustomizeButton = False
        Me.toolbarNavigation.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Me.toolbarNavigation.ToolbarSettings.PaddingBottom = 0
        Me.toolbarNavigation.ToolbarSettings.PaddingLeft = 0
        Me.toolbarNavigation.ToolbarSettings.PaddingRight = 0
        Me.toolbarNavigation.ToolbarSettings.PaddingTop = 0
        Me.toolbarNavigation.ToolbarSettings.ToolSpacing = 0
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()

    End Sub
End Class
