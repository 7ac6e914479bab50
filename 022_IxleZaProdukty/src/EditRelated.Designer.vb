<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditRelated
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditRelated))
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode2 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim Override3 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TreeNode2 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode5 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode6 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim Override4 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me._EditRelated_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._EditRelated_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._EditRelated_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel2_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.ClientArea_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.IButton1 = New Ixleza.Controls.IStandardButton
        Me.IButton2 = New Ixleza.Controls.IStandardButton
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.imgFolders16 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImgFolders32 = New System.Windows.Forms.ImageList(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.UltraTree1 = New Ixleza.Controls.ITreeView
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.UltraTree2 = New Ixleza.Controls.ITreeView
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me._Panel2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel2_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel2_Fill_Panel.SuspendLayout()
        Me.ClientArea_Fill_Panel.ClientArea.SuspendLayout()
        Me.ClientArea_Fill_Panel.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.UltraTree2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        '_EditRelated_Toolbars_Dock_Area_Left
        '
        Me._EditRelated_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._EditRelated_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._EditRelated_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._EditRelated_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._EditRelated_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._EditRelated_Toolbars_Dock_Area_Left.Name = "_EditRelated_Toolbars_Dock_Area_Left"
        Me._EditRelated_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 493)
        '
        '_EditRelated_Toolbars_Dock_Area_Right
        '
        Me._EditRelated_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._EditRelated_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._EditRelated_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._EditRelated_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._EditRelated_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(852, 0)
        Me._EditRelated_Toolbars_Dock_Area_Right.Name = "_EditRelated_Toolbars_Dock_Area_Right"
        Me._EditRelated_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 493)
        '
        '_EditRelated_Toolbars_Dock_Area_Bottom
        '
        Me._EditRelated_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._EditRelated_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._EditRelated_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._EditRelated_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._EditRelated_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 493)
        Me._EditRelated_Toolbars_Dock_Area_Bottom.Name = "_EditRelated_Toolbars_Dock_Area_Bottom"
        Me._EditRelated_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(852, 0)
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.Panel2)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 449)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(852, 44)
        Me.Panel6.TabIndex = 13
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.Panel2_Fill_Panel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(852, 44)
        Me.Panel2.TabIndex = 14
        '
        'Panel2_Fill_Panel
        '
        '
        'Panel2_Fill_Panel.ClientArea
        '
        Me.Panel2_Fill_Panel.ClientArea.Controls.Add(Me.ClientArea_Fill_Panel)
        Me.Panel2_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel2_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Panel2_Fill_Panel.Name = "Panel2_Fill_Panel"
        Me.Panel2_Fill_Panel.Size = New System.Drawing.Size(852, 44)
        Me.Panel2_Fill_Panel.TabIndex = 0
        '
        'ClientArea_Fill_Panel
        '
        '
        'ClientArea_Fill_Panel.ClientArea
        '
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.ILabel1)
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.IButton1)
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.IButton2)
        Me.ClientArea_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClientArea_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientArea_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.ClientArea_Fill_Panel.Name = "ClientArea_Fill_Panel"
        Me.ClientArea_Fill_Panel.Size = New System.Drawing.Size(852, 44)
        Me.ClientArea_Fill_Panel.TabIndex = 0
        '
        'ILabel1
        '
        Appearance17.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance17.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.ILabel1.Appearance = Appearance17
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel1.Location = New System.Drawing.Point(0, 0)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(852, 1)
        Me.ILabel1.TabIndex = 8
        Me.ILabel1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ILabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IButton1
        '
        Me.IButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IButton1.AutoTranslate = True
        Me.IButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.IButton1.Location = New System.Drawing.Point(769, 10)
        Me.IButton1.Name = "IButton1"
        Me.IButton1.Size = New System.Drawing.Size(72, 25)
        Me.IButton1.TabIndex = 1
        Me.IButton1.Tag = "<LS:150#>"
        Me.IButton1.Text = "Zavřít"
        '
        'IButton2
        '
        Me.IButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IButton2.AutoTranslate = True
        Me.IButton2.Location = New System.Drawing.Point(691, 10)
        Me.IButton2.Name = "IButton2"
        Me.IButton2.Size = New System.Drawing.Size(72, 25)
        Me.IButton2.TabIndex = 0
        Me.IButton2.Tag = ""
        Me.IButton2.Text = "Uložit"
        '
        'UltraLabel7
        '
        Appearance18.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance18.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance18
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(852, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(769, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:150#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.Location = New System.Drawing.Point(691, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "OK"
        '
        'imgFolders16
        '
        Me.imgFolders16.ImageStream = CType(resources.GetObject("imgFolders16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFolders16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgFolders16.Images.SetKeyName(0, "Folder closed_16.png")
        Me.imgFolders16.Images.SetKeyName(1, "Recycled_16.png")
        Me.imgFolders16.Images.SetKeyName(2, "Calendar Multiweek_16.png")
        Me.imgFolders16.Images.SetKeyName(3, "Storage_16.png")
        Me.imgFolders16.Images.SetKeyName(4, "Hd_16.png")
        '
        'ImgFolders32
        '
        Me.ImgFolders32.ImageStream = CType(resources.GetObject("ImgFolders32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgFolders32.TransparentColor = System.Drawing.Color.White
        Me.ImgFolders32.Images.SetKeyName(0, "Folder closed_32.png")
        Me.ImgFolders32.Images.SetKeyName(1, "Folder open_32.png")
        Me.ImgFolders32.Images.SetKeyName(2, "Recycled_32.png")
        Me.ImgFolders32.Images.SetKeyName(3, "Favorites_32.png")
        Me.ImgFolders32.Images.SetKeyName(4, "Hd_32.png")
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel4)
        Me.SplitContainer1.Size = New System.Drawing.Size(852, 407)
        Me.SplitContainer1.SplitterDistance = 450
        Me.SplitContainer1.TabIndex = 15
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.UltraTree1)
        Me.Panel3.Controls.Add(Me.UltraLabel1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(450, 407)
        Me.Panel3.TabIndex = 14
        '
        'UltraTree1
        '
        Appearance31.BackColor = System.Drawing.Color.White
        Appearance31.BackColor2 = System.Drawing.Color.Transparent
        Me.UltraTree1.Appearance = Appearance31
        Me.UltraTree1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraTree1.DisplayStyle = Infragistics.Win.UltraWinTree.UltraTreeDisplayStyle.WindowsVista
        Me.UltraTree1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTree1.HideExpansionIndicators = Infragistics.Win.UltraWinTree.HideExpansionIndicators.Never
        Me.UltraTree1.HideSelection = False
        Me.UltraTree1.ImageList = Me.ImgFolders32
        Me.UltraTree1.Location = New System.Drawing.Point(0, 23)
        Me.UltraTree1.Name = "UltraTree1"
        UltraTreeNode1.Text = "Test child node 1"
        UltraTreeNode2.Text = "Test child node 2"
        TreeNode1.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode1, UltraTreeNode2})
        TreeNode1.Text = "Test root node"
        Me.UltraTree1.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {TreeNode1})
        Override3.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Me.UltraTree1.Override = Override3
        Me.UltraTree1.Size = New System.Drawing.Size(450, 384)
        Me.UltraTree1.TabIndex = 13
        '
        'UltraLabel1
        '
        Appearance42.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance42.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance42.TextHAlignAsString = "Center"
        Appearance42.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance42
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(450, 23)
        Me.UltraLabel1.TabIndex = 13
        Me.UltraLabel1.Text = "Rodičovská položka"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(398, 407)
        Me.Panel4.TabIndex = 15
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.UltraTree2)
        Me.Panel5.Controls.Add(Me.UltraLabel2)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(398, 407)
        Me.Panel5.TabIndex = 15
        '
        'UltraTree2
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.Transparent
        Me.UltraTree2.Appearance = Appearance1
        Me.UltraTree2.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraTree2.DisplayStyle = Infragistics.Win.UltraWinTree.UltraTreeDisplayStyle.WindowsVista
        Me.UltraTree2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTree2.HideExpansionIndicators = Infragistics.Win.UltraWinTree.HideExpansionIndicators.Never
        Me.UltraTree2.HideSelection = False
        Me.UltraTree2.ImageList = Me.ImgFolders32
        Me.UltraTree2.Location = New System.Drawing.Point(0, 23)
        Me.UltraTree2.Name = "UltraTree2"
        UltraTreeNode5.Text = "Test child node 1"
        UltraTreeNode6.Text = "Test child node 2"
        TreeNode2.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode5, UltraTreeNode6})
        TreeNode2.Text = "Test root node"
        Me.UltraTree2.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {TreeNode2})
        Override4.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Me.UltraTree2.Override = Override4
        Me.UltraTree2.Size = New System.Drawing.Size(398, 384)
        Me.UltraTree2.TabIndex = 13
        '
        'UltraLabel2
        '
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(398, 23)
        Me.UltraLabel2.TabIndex = 13
        Me.UltraLabel2.Text = "Vázané položky k rodičovské položce"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Editor vazaných položek univerzálních dílů"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Options_32
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(852, 42)
        Me.ICaptionEditForm1.TabIndex = 15
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SplitContainer1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(852, 407)
        Me.Panel1.TabIndex = 16
        '
        '_Panel2_Toolbars_Dock_Area_Right
        '
        Me._Panel2_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel2_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel2_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(398, 53)
        Me._Panel2_Toolbars_Dock_Area_Right.Name = "_Panel2_Toolbars_Dock_Area_Right"
        Me._Panel2_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 312)
        '
        '_Panel2_Toolbars_Dock_Area_Left
        '
        Me._Panel2_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel2_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel2_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 53)
        Me._Panel2_Toolbars_Dock_Area_Left.Name = "_Panel2_Toolbars_Dock_Area_Left"
        Me._Panel2_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 312)
        '
        '_Panel2_Toolbars_Dock_Area_Bottom
        '
        Me._Panel2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 365)
        Me._Panel2_Toolbars_Dock_Area_Bottom.Name = "_Panel2_Toolbars_Dock_Area_Bottom"
        Me._Panel2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(398, 0)
        '
        '_Panel2_Toolbars_Dock_Area_Top
        '
        Me._Panel2_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel2_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel2_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 28)
        Me._Panel2_Toolbars_Dock_Area_Top.Name = "_Panel2_Toolbars_Dock_Area_Top"
        Me._Panel2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(398, 0)
        '
        'EditRelated
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(852, 493)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me._EditRelated_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._EditRelated_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._EditRelated_Toolbars_Dock_Area_Bottom)
        Me.Name = "EditRelated"
        Me.Text = "Editor vazaných položek univerzálních dílů"
        Me.Panel6.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel2_Fill_Panel.ResumeLayout(False)
        Me.ClientArea_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.ClientArea_Fill_Panel.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.UltraTree2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents _EditRelated_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _EditRelated_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _EditRelated_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents ImgFolders32 As System.Windows.Forms.ImageList
    Friend WithEvents imgFolders16 As System.Windows.Forms.ImageList
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents IButton1 As Ixleza.Controls.IStandardButton
    Public WithEvents IButton2 As Ixleza.Controls.IStandardButton
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel2_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents ClientArea_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraTree1 As Ixleza.Controls.ITreeView
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents UltraTree2 As Ixleza.Controls.ITreeView
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel

End Class
