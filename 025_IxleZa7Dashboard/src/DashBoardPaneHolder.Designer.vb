<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DashBoardPaneHolder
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tisk")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tisk")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblCaption = New Ixleza.Controls.ILabel()
        Me.btnGidMenu = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.btnPrint = New Ixleza.Controls.IStandardButton()
        Me.btnRefresh = New Ixleza.Controls.IStandardButton()
        Me.btnCustomConfig = New Ixleza.Controls.IStandardButton()
        Me.btnOptions = New Ixleza.Controls.IStandardButton()
        Me.btnClose = New Ixleza.Controls.IStandardButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnContent = New System.Windows.Forms.Panel()
        Me.imgProgress = New System.Windows.Forms.Panel()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.btnExport = New Ixleza.Controls.IStandardButton()
        Me.IToolbar1 = New Ixleza.Controls.IToolbar()
        Me.Panel1.SuspendLayout()
        Me.imgProgress.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.lblCaption)
        Me.Panel1.Controls.Add(Me.btnPrint)
        Me.Panel1.Controls.Add(Me.btnExport)
        Me.Panel1.Controls.Add(Me.btnGidMenu)
        Me.Panel1.Controls.Add(Me.btnRefresh)
        Me.Panel1.Controls.Add(Me.btnCustomConfig)
        Me.Panel1.Controls.Add(Me.btnOptions)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(360, 25)
        Me.Panel1.TabIndex = 0
        '
        'lblCaption
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.FontData.Name = "Calibri"
        Appearance3.FontData.SizeInPoints = 11.0!
        Appearance3.TextTrimming = CType(8, Infragistics.Win.TextTrimming)
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblCaption.Appearance = Appearance3
        Me.lblCaption.AutoTranslate = False
        Me.lblCaption.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCaption.Location = New System.Drawing.Point(31, 0)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Padding = New System.Drawing.Size(2, 0)
        Me.lblCaption.Size = New System.Drawing.Size(173, 24)
        Me.lblCaption.TabIndex = 0
        Me.lblCaption.Text = " UltraLabel1 UltraLabel1 UltraLabel1 UltraLabel1"
        Me.lblCaption.WrapText = False
        '
        'btnGidMenu
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.Color.Transparent
        Appearance1.BorderColor2 = System.Drawing.Color.Transparent
        Appearance1.Image = My.Resources.Resources.menu_ixleza_dark_16
        Me.btnGidMenu.Appearance = Appearance1
        Me.btnGidMenu.AutoSize = True
        Me.btnGidMenu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btnGidMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnGidMenu.Location = New System.Drawing.Point(0, 0)
        Me.btnGidMenu.Name = "btnGidMenu"
        Me.btnGidMenu.PopupItemKey = "mnPopUp"
        Me.btnGidMenu.PopupItemProvider = Me.IToolbar1
        Me.btnGidMenu.ShowFocusRect = False
        Me.btnGidMenu.ShowOutline = False
        Me.btnGidMenu.Size = New System.Drawing.Size(31, 24)
        Me.btnGidMenu.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.btnGidMenu.TabIndex = 12
        Me.btnGidMenu.TabStop = False
        Me.btnGidMenu.UseAppStyling = False
        Me.btnGidMenu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnPrint
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.Image = My.Resources.Resources.printer_16
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance22.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnPrint.Appearance = Appearance22
        Me.btnPrint.AutoTranslate = False
        Me.btnPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Location = New System.Drawing.Point(204, 0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.ShowFocusRect = False
        Me.btnPrint.ShowOutline = False
        Me.btnPrint.Size = New System.Drawing.Size(26, 24)
        Me.btnPrint.TabIndex = 14
        Me.btnPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnPrint.Visible = False
        '
        'btnRefresh
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Appearance21.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.Image = My.Resources.Resources.Refresh_16
        Appearance21.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnRefresh.Appearance = Appearance21
        Me.btnRefresh.AutoTranslate = False
        Me.btnRefresh.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnRefresh.Location = New System.Drawing.Point(256, 0)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.ShowFocusRect = False
        Me.btnRefresh.ShowOutline = False
        Me.btnRefresh.Size = New System.Drawing.Size(26, 24)
        Me.btnRefresh.TabIndex = 3
        Me.btnRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnRefresh.Visible = False
        '
        'btnCustomConfig
        '
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(190, Byte), Integer))
        Appearance10.BackColor2 = System.Drawing.Color.Gray
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.Image = My.Resources.Resources.config
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnCustomConfig.Appearance = Appearance10
        Me.btnCustomConfig.AutoTranslate = False
        Me.btnCustomConfig.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btnCustomConfig.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCustomConfig.Location = New System.Drawing.Point(282, 0)
        Me.btnCustomConfig.Name = "btnCustomConfig"
        Me.btnCustomConfig.ShowFocusRect = False
        Me.btnCustomConfig.ShowOutline = False
        Me.btnCustomConfig.Size = New System.Drawing.Size(26, 24)
        Me.btnCustomConfig.TabIndex = 6
        Me.btnCustomConfig.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnCustomConfig.Visible = False
        '
        'btnOptions
        '
        Appearance57.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(190, Byte), Integer))
        Appearance57.BackColor2 = System.Drawing.Color.Gray
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance57.Image = My.Resources.Resources.top_right_expand
        Appearance57.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance57.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnOptions.Appearance = Appearance57
        Me.btnOptions.AutoTranslate = False
        Me.btnOptions.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btnOptions.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnOptions.Location = New System.Drawing.Point(308, 0)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.ShowFocusRect = False
        Me.btnOptions.ShowOutline = False
        Me.btnOptions.Size = New System.Drawing.Size(26, 24)
        Me.btnOptions.TabIndex = 1
        Me.btnOptions.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnClose
        '
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(190, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.Gray
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.Image = My.Resources.Resources.round_delete
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnClose.Appearance = Appearance11
        Me.btnClose.AutoTranslate = False
        Me.btnClose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClose.Location = New System.Drawing.Point(334, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.ShowFocusRect = False
        Me.btnClose.ShowOutline = False
        Me.btnClose.Size = New System.Drawing.Size(26, 24)
        Me.btnClose.TabIndex = 2
        Me.btnClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(360, 1)
        Me.Panel2.TabIndex = 10
        '
        'pnContent
        '
        Me.pnContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnContent.Location = New System.Drawing.Point(0, 25)
        Me.pnContent.Name = "pnContent"
        Me.pnContent.Size = New System.Drawing.Size(360, 134)
        Me.pnContent.TabIndex = 1
        '
        'imgProgress
        '
        Me.imgProgress.BackColor = System.Drawing.Color.WhiteSmoke
        Me.imgProgress.Controls.Add(Me.UltraPanel1)
        Me.imgProgress.Dock = System.Windows.Forms.DockStyle.Top
        Me.imgProgress.Location = New System.Drawing.Point(0, 25)
        Me.imgProgress.Name = "imgProgress"
        Me.imgProgress.Size = New System.Drawing.Size(360, 78)
        Me.imgProgress.TabIndex = 0
        Me.imgProgress.Visible = False
        '
        'UltraPanel1
        '
        Me.UltraPanel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance39.BackColor = System.Drawing.Color.White
        Appearance39.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanel1.Appearance = Appearance39
        Me.UltraPanel1.BorderStyle = CType(10, Infragistics.Win.UIElementBorderStyle)
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraLabel2)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.PictureBox1)
        Me.UltraPanel1.Location = New System.Drawing.Point(81, 8)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(199, 63)
        Me.UltraPanel1.TabIndex = 8
        '
        'UltraLabel2
        '
        Appearance36.FontData.SizeInPoints = 10.0!
        Appearance36.TextHAlignAsString = "Center"
        Appearance36.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance36
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel2.Location = New System.Drawing.Point(66, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(129, 59)
        Me.UltraLabel2.TabIndex = 1
        Me.UltraLabel2.Text = "Loading..."
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = My.Resources.Resources.load_indicator_orange
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(66, 59)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'UltraLabel1
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.FontData.BoldAsString = "False"
        Appearance13.FontData.SizeInPoints = 8.0!
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.Image = My.Resources.Resources.serach_field_16c
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance13
        Me.UltraLabel1.AutoTranslate = False
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 159)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(4, 0)
        Me.UltraLabel1.Size = New System.Drawing.Size(360, 20)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.Text = "Aktualizováno před 5 (minuty)"
        Me.UltraLabel1.Visible = False
        '
        '_DashBoardPaneHolder_Toolbars_Dock_Area_Left
        '
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.White
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Left.Name = "_DashBoardPaneHolder_Toolbars_Dock_Area_Left"
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 179)
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Left.ToolbarsManager = Me.IToolbar1
        '
        '_DashBoardPaneHolder_Toolbars_Dock_Area_Right
        '
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.White
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(360, 0)
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Right.Name = "_DashBoardPaneHolder_Toolbars_Dock_Area_Right"
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 179)
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Right.ToolbarsManager = Me.IToolbar1
        '
        '_DashBoardPaneHolder_Toolbars_Dock_Area_Top
        '
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.White
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Top.Name = "_DashBoardPaneHolder_Toolbars_Dock_Area_Top"
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(360, 0)
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Top.ToolbarsManager = Me.IToolbar1
        '
        '_DashBoardPaneHolder_Toolbars_Dock_Area_Bottom
        '
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.White
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 179)
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Bottom.Name = "_DashBoardPaneHolder_Toolbars_Dock_Area_Bottom"
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(360, 0)
        Me._DashBoardPaneHolder_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.IToolbar1
        '
        'btnExport
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Appearance15.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.Image = My.Resources.Resources.Export_16
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnExport.Appearance = Appearance15
        Me.btnExport.AutoTranslate = False
        Me.btnExport.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btnExport.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExport.Location = New System.Drawing.Point(230, 0)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.ShowFocusRect = False
        Me.btnExport.ShowOutline = False
        Me.btnExport.Size = New System.Drawing.Size(26, 24)
        Me.btnExport.TabIndex = 15
        Me.btnExport.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnExport.Visible = False
        '
        'IToolbar1
        '
        Me.IToolbar1.AutoTranslate = True
        Me.IToolbar1.DesignerFlags = 1
        Me.IToolbar1.DockWithinContainer = Me
        Me.IToolbar1.ShowFullMenusDelay = 500
        '
        'ButtonTool2
        '
        Appearance27.Image = My.Resources.Resources.Export_16
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance27
        ButtonTool2.SharedPropsInternal.Caption = "Export"
        '
        'PopupMenuTool1
        '
        PopupMenuTool1.SharedPropsInternal.Caption = "mnPopUp"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool3})
        '
        'ButtonTool1
        '
        Appearance44.Image = My.Resources.Resources.printer_16
        ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance44
        ButtonTool1.SharedPropsInternal.Caption = "Tisk"
        ButtonTool1.SharedPropsInternal.Visible = False
        '
        'IToolbar1
        '
        Me.IToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, PopupMenuTool1, ButtonTool1})
        '
        'DashBoardPaneHolder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.imgProgress)
        Me.Controls.Add(Me.pnContent)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me._DashBoardPaneHolder_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._DashBoardPaneHolder_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._DashBoardPaneHolder_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._DashBoardPaneHolder_Toolbars_Dock_Area_Top)
        Me.Name = "DashBoardPaneHolder"
        Me.Size = New System.Drawing.Size(360, 179)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.imgProgress.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblCaption As Ixleza.Controls.ILabel
    Friend WithEvents btnClose As Ixleza.Controls.IStandardButton
    Friend WithEvents btnOptions As Ixleza.Controls.IStandardButton
    Friend WithEvents pnContent As System.Windows.Forms.Panel
    Friend WithEvents btnRefresh As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents btnCustomConfig As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents imgProgress As System.Windows.Forms.Panel
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents IToolbar1 As Ixleza.Controls.IToolbar
    Friend WithEvents _DashBoardPaneHolder_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _DashBoardPaneHolder_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _DashBoardPaneHolder_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _DashBoardPaneHolder_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents btnGidMenu As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents btnPrint As Ixleza.Controls.IStandardButton

    Friend WithEvents btnExport As Ixleza.Controls.IStandardButton
End Class
