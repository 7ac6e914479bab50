<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Synaptic_Kontakty_Slozky
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraTree1 As Ixleza.Controls.ITreeView
    Friend WithEvents ImgFolders32 As System.Windows.Forms.ImageList
    Friend WithEvents imgFolders16 As System.Windows.Forms.ImageList
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim LabelTool14 As Infragistics.Win.UltraWinToolbars.LabelTool
        Dim LabelTool15 As Infragistics.Win.UltraWinToolbars.LabelTool
        Dim Override1 As Infragistics.Win.UltraWinTree.Override
        Dim PopupMenuTool16 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool17 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool18 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim ComponentResourceManager1 As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Synaptic_Kontakty_Slozky))
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode2 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode3 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Me.UltraTree1 = New Ixleza.Controls.ITreeView
        Me.ImgFolders32 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgFolders16 = New System.Windows.Forms.ImageList(Me.components)
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Override1 = New Infragistics.Win.UltraWinTree.Override
        PopupMenuTool16 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Slozka")
        ButtonTool6 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nova")
        ButtonTool7 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Prejmenovat")
        LabelTool14 = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        ButtonTool8 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        PopupMenuTool17 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Slozka")
        ButtonTool9 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nova")
        ButtonTool10 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Prejmenovat")
        ButtonTool11 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Odstranit")
        ButtonTool12 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        PopupMenuTool18 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Nastroje")
        ButtonTool13 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nova")
        Appearance2 = New Infragistics.Win.Appearance
        ButtonTool3 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Prejmenovat")
        Appearance3 = New Infragistics.Win.Appearance
        ButtonTool4 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Odstranit")
        Appearance4 = New Infragistics.Win.Appearance
        ButtonTool5 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Appearance5 = New Infragistics.Win.Appearance
        ButtonTool1 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vlastnosti")
        ButtonTool2 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Importovat")
        ButtonTool16 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Obnovit")
        LabelTool15 = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTree1
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.BackColor2 = System.Drawing.Color.Transparent
        Me.UltraTree1.Appearance = Appearance1
        Me.UltraTree1.AutoScrollHorizontal = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTree1.AutoTranslateItems = False
        Me.UltraTree1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.UltraTree1, "Slozka")
        Me.UltraTree1.DisplayStyle = Infragistics.Win.UltraWinTree.UltraTreeDisplayStyle.WindowsVista
        Me.UltraTree1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTree1.HideExpansionIndicators = Infragistics.Win.UltraWinTree.HideExpansionIndicators.Never
        Me.UltraTree1.HideSelection = False
        Me.UltraTree1.ImageList = Me.ImgFolders32
        Me.UltraTree1.Location = New System.Drawing.Point(0, 27)
        Me.UltraTree1.Name = "UltraTree1"
        UltraTreeNode2.Text = "Test child node 1"
        UltraTreeNode3.Text = "Test child node 2"
        UltraTreeNode1.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode2, UltraTreeNode3})
        UltraTreeNode1.Text = "Test root node"
        Me.UltraTree1.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode1})
        Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Me.UltraTree1.Override = Override1
        Me.UltraTree1.Size = New System.Drawing.Size(416, 477)
        Me.UltraTree1.TabIndex = 11
        Me.UltraTree1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ImgFolders32
        '
        Me.ImgFolders32.ImageStream = CType(ComponentResourceManager1.GetObject("ImgFolders32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgFolders32.TransparentColor = System.Drawing.Color.White
        Me.ImgFolders32.Images.SetKeyName(0, "Folder closed_32.png")
        Me.ImgFolders32.Images.SetKeyName(1, "Folder open_32.png")
        Me.ImgFolders32.Images.SetKeyName(2, "Recycled_32.png")
        Me.ImgFolders32.Images.SetKeyName(3, "Favorites_32.png")
        Me.ImgFolders32.Images.SetKeyName(4, "Hd_32.png")
        '
        'imgFolders16
        '
        Me.imgFolders16.ImageStream = CType(ComponentResourceManager1.GetObject("imgFolders16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFolders16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgFolders16.Images.SetKeyName(0, "Folder closed_16.png")
        Me.imgFolders16.Images.SetKeyName(1, "Recycled_16.png")
        Me.imgFolders16.Images.SetKeyName(2, "Calendar Multiweek_16.png")
        Me.imgFolders16.Images.SetKeyName(3, "Storage_16.png")
        Me.imgFolders16.Images.SetKeyName(4, "Hd_16.png")
        '
        '_Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left
        '
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left.Name = "_Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left"
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 477)
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool6.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool16, ButtonTool6, ButtonTool7, LabelTool14, ButtonTool8})
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        PopupMenuTool17.SharedPropsInternal.Caption = "Složka"
        PopupMenuTool17.SharedPropsInternal.Tag = "<LS:843#>"
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        ButtonTool12.InstanceProps.IsFirstInGroup = True
        PopupMenuTool17.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12})
        PopupMenuTool18.SharedPropsInternal.Caption = "Nástroje"
        PopupMenuTool18.SharedPropsInternal.Tag = "<LS:844#>"
        Appearance2.Image = My.Resources.Resources._New
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool13.SharedPropsInternal.Caption = "Nová složka"
        ButtonTool13.SharedPropsInternal.Category = "Složka"
        ButtonTool13.SharedPropsInternal.Tag = "<LS:845#>"
        Appearance3.Image = My.Resources.Resources.Pen_16
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool3.SharedPropsInternal.Caption = "Přejmenovat"
        ButtonTool3.SharedPropsInternal.Category = "Složka"
        ButtonTool3.SharedPropsInternal.Tag = "<LS:849#>"
        Appearance4.Image = My.Resources.Resources.close_16_a
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool4.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool4.SharedPropsInternal.Category = "Složka"
        ButtonTool4.SharedPropsInternal.Tag = "<LS:850#>"
        Appearance5.Image = My.Resources.Resources.Refresh_16
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool5.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool5.SharedPropsInternal.Category = "Složka"
        ButtonTool5.SharedPropsInternal.Tag = "<LS:851#>"
        ButtonTool1.SharedPropsInternal.Caption = "Vlastnosti složky"
        ButtonTool1.SharedPropsInternal.Category = "Složka"
        ButtonTool1.SharedPropsInternal.Tag = "<LS:852#>"
        ButtonTool2.SharedPropsInternal.Caption = "Importovat složku"
        ButtonTool2.SharedPropsInternal.Category = "Složka"
        ButtonTool2.SharedPropsInternal.Tag = "<LS:853#>"
        ButtonTool16.SharedPropsInternal.Caption = "Obnovit"
        ButtonTool16.SharedPropsInternal.Tag = "<LS:854#>"
        LabelTool15.SharedPropsInternal.Spring = True
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool17, PopupMenuTool18, ButtonTool13, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool1, ButtonTool2, ButtonTool16, LabelTool15})
        '
        '_Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right
        '
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(416, 27)
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right.Name = "_Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right"
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 477)
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top
        '
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top.Name = "_Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top"
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(416, 27)
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom
        '
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 504)
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom.Name = "_Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom"
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(416, 0)
        Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Synaptic_Kontakty_Slozky
        '
        Me.Controls.Add(Me.UltraTree1)
        Me.Controls.Add(Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Synaptic_Kontakty_Slozky_Toolbars_Dock_Area_Top)
        Me.Name = "Synaptic_Kontakty_Slozky"
        Me.Size = New System.Drawing.Size(416, 504)
        CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
