Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FoldersView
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FoldersView))
    Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
    Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Složka")
    Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Složka")
    Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nová")
    Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Importovat")
    Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vložit")
    Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Kopírovat")
    Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vyjmout")
    Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Přejmenovat")
    Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Obnovit")
    Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Odstranit")
    Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClearRecycled")
    Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
    Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vlastnosti")
    Dim PopupMenuTool38 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Nástroje")
    Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nová")
    Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vložit")
    Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Kopírovat")
    Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vyjmout")
    Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Přejmenovat")
    Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Odstranit")
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vlastnosti")
    Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Importovat")
    Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Obnovit")
    Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClearRecycled")
    Me.imgFolders16 = New System.Windows.Forms.ImageList(Me.components)
    Me.ImgFolders32 = New System.Windows.Forms.ImageList(Me.components)
    Me.UltraTree1 = New Ixleza.Controls.ITreeView
    Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
    Me._FoldersView_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me._FoldersView_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me._FoldersView_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me._FoldersView_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
    CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'imgFolders16
    '
    Me.imgFolders16.ImageStream = CType(resources.GetObject("imgFolders16.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.imgFolders16.TransparentColor = System.Drawing.Color.Transparent
    Me.imgFolders16.Images.SetKeyName(0, "Folder closed_16.png")
    Me.imgFolders16.Images.SetKeyName(1, "Folder open_16.png")
    Me.imgFolders16.Images.SetKeyName(2, "Recycled_16.png")
    Me.imgFolders16.Images.SetKeyName(3, "Favorites_16.png")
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
    'UltraTree1
    '
    Me.UltraTree1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
    Me.UltraToolbarsManager1.SetContextMenuUltra(Me.UltraTree1, "Složka")
    Me.UltraTree1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.UltraTree1.HideSelection = False
    Me.UltraTree1.ImageList = Me.ImgFolders32
    Me.UltraTree1.Location = New System.Drawing.Point(0, 19)
    Me.UltraTree1.Name = "UltraTree1"
    Me.UltraTree1.Size = New System.Drawing.Size(303, 333)
    Me.UltraTree1.TabIndex = 10
    '
    'UltraToolbarsManager1
    '
    Me.UltraToolbarsManager1.DesignerFlags = 1
    Me.UltraToolbarsManager1.DockWithinContainer = Me
    Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
    Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
    Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
    UltraToolbar1.DockedColumn = 0
    UltraToolbar1.DockedRow = 0
    UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1})
    UltraToolbar1.Text = "Tools"
    Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
    Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
    Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.NoGrabHandles
    Me.UltraToolbarsManager1.ToolbarSettings.PaddingBottom = 0
    Me.UltraToolbarsManager1.ToolbarSettings.PaddingTop = 0
    PopupMenuTool2.SharedProps.Caption = "Složka"
    PopupMenuTool2.SharedProps.Category = "Složka"
    PopupMenuTool2.SharedProps.Tag = "<LS:93#>"
    ButtonTool19.InstanceProps.IsFirstInGroup = True
    ButtonTool27.InstanceProps.IsFirstInGroup = True
    ButtonTool20.InstanceProps.IsFirstInGroup = True
    ButtonTool14.InstanceProps.IsFirstInGroup = True
    ButtonTool16.InstanceProps.IsFirstInGroup = True
    PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool9, ButtonTool19, ButtonTool22, ButtonTool23, ButtonTool27, ButtonTool17, ButtonTool15, ButtonTool20, ButtonTool14, ButtonTool16})
    PopupMenuTool38.SharedProps.Caption = "Nástroje"
    PopupMenuTool38.SharedProps.Tag = "<LS:94#>"
    ButtonTool21.SharedProps.Caption = "Nová složka"
    ButtonTool21.SharedProps.Category = "Složka"
    ButtonTool21.SharedProps.Tag = "<LS:95#>"
    ButtonTool24.SharedProps.Caption = "Vložit"
    ButtonTool24.SharedProps.Category = "Složka"
    ButtonTool24.SharedProps.Tag = "<LS:96#>"
    ButtonTool25.SharedProps.Caption = "Kopírovat"
    ButtonTool25.SharedProps.Category = "Složka"
    ButtonTool25.SharedProps.Tag = "<LS:97#>"
    ButtonTool26.SharedProps.Caption = "Vyjmout"
    ButtonTool26.SharedProps.Category = "Složka"
    ButtonTool26.SharedProps.Tag = "<LS:98#>"
    ButtonTool32.SharedProps.Caption = "Přejmenovat"
    ButtonTool32.SharedProps.Category = "Složka"
    ButtonTool32.SharedProps.Tag = "<LS:99#>"
    Appearance1.Image = resources.GetObject("Appearance1.Image")
    ButtonTool18.SharedProps.AppearancesSmall.Appearance = Appearance1
    ButtonTool18.SharedProps.Caption = "Odstranit"
    ButtonTool18.SharedProps.Category = "Složka"
    ButtonTool18.SharedProps.Tag = "<LS:100#>"
    Appearance2.Image = resources.GetObject("Appearance2.Image")
    ButtonTool13.SharedProps.AppearancesSmall.Appearance = Appearance2
    ButtonTool13.SharedProps.Caption = "Aktualizovat"
    ButtonTool13.SharedProps.Category = "Složka"
    ButtonTool13.SharedProps.Tag = "<LS:101#>"
    ButtonTool31.SharedProps.Caption = "Vlastnosti složky"
    ButtonTool31.SharedProps.Category = "Složka"
    ButtonTool31.SharedProps.Tag = "<LS:102#>"
    ButtonTool33.SharedProps.Caption = "Importovat složku"
    ButtonTool33.SharedProps.Category = "Složka"
    ButtonTool33.SharedProps.Tag = "<LS:103#>"
    ButtonTool10.SharedProps.Caption = "Obnovit"
    ButtonTool10.SharedProps.Category = "Složka"
    ButtonTool10.SharedProps.Tag = "<LS:104#>"
    ButtonTool11.SharedProps.Caption = "Vysypat koš"
    ButtonTool11.SharedProps.Tag = "<LS:105#>"
    Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool2, PopupMenuTool38, ButtonTool21, ButtonTool24, ButtonTool25, ButtonTool26, ButtonTool32, ButtonTool18, ButtonTool13, ButtonTool31, ButtonTool33, ButtonTool10, ButtonTool11})
    '
    '_FoldersView_Toolbars_Dock_Area_Left
    '
    Me._FoldersView_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._FoldersView_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
    Me._FoldersView_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
    Me._FoldersView_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
    Me._FoldersView_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 19)
    Me._FoldersView_Toolbars_Dock_Area_Left.Name = "_FoldersView_Toolbars_Dock_Area_Left"
    Me._FoldersView_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 333)
    Me._FoldersView_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
    '
    '_FoldersView_Toolbars_Dock_Area_Right
    '
    Me._FoldersView_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._FoldersView_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
    Me._FoldersView_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
    Me._FoldersView_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
    Me._FoldersView_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(303, 19)
    Me._FoldersView_Toolbars_Dock_Area_Right.Name = "_FoldersView_Toolbars_Dock_Area_Right"
    Me._FoldersView_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 333)
    Me._FoldersView_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
    '
    '_FoldersView_Toolbars_Dock_Area_Top
    '
    Me._FoldersView_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._FoldersView_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
    Me._FoldersView_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
    Me._FoldersView_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
    Me._FoldersView_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
    Me._FoldersView_Toolbars_Dock_Area_Top.Name = "_FoldersView_Toolbars_Dock_Area_Top"
    Me._FoldersView_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(303, 19)
    Me._FoldersView_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
    '
    '_FoldersView_Toolbars_Dock_Area_Bottom
    '
    Me._FoldersView_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._FoldersView_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
    Me._FoldersView_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
    Me._FoldersView_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
    Me._FoldersView_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 352)
    Me._FoldersView_Toolbars_Dock_Area_Bottom.Name = "_FoldersView_Toolbars_Dock_Area_Bottom"
    Me._FoldersView_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(303, 0)
    Me._FoldersView_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
    '
    'FoldersView
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.UltraTree1)
    Me.Controls.Add(Me._FoldersView_Toolbars_Dock_Area_Left)
    Me.Controls.Add(Me._FoldersView_Toolbars_Dock_Area_Right)
    Me.Controls.Add(Me._FoldersView_Toolbars_Dock_Area_Top)
    Me.Controls.Add(Me._FoldersView_Toolbars_Dock_Area_Bottom)
    Me.Name = "FoldersView"
    Me.Size = New System.Drawing.Size(303, 352)
    '
    'InboxControlStyler1
    '
    Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
    CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents imgFolders16 As System.Windows.Forms.ImageList
    Friend WithEvents ImgFolders32 As System.Windows.Forms.ImageList
    Friend WithEvents UltraTree1 As Ixleza.Controls.ITreeView
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
  Friend WithEvents _FoldersView_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _FoldersView_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _FoldersView_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _FoldersView_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
End Class
