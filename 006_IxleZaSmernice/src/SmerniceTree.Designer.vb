<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SmerniceTree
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
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddSmernice")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Rename")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Rename")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddSmernice")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Rename")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddSmernice")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EditSmernice")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTree1 = New Ixleza.Controls.ITreeView()
        Me.SmerniceTree_Fill_Panel = New System.Windows.Forms.Panel()
        Me._SmerniceTree_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._SmerniceTree_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._SmerniceTree_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._SmerniceTree_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SmerniceTree_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTree1
        '
        Me.UltraTree1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.UltraTree1, "mnPopUp")
        Me.UltraTree1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTree1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTree1.Name = "UltraTree1"
        Me.UltraTree1.Size = New System.Drawing.Size(245, 381)
        Me.UltraTree1.TabIndex = 0
        '
        'SmerniceTree_Fill_Panel
        '
        Me.SmerniceTree_Fill_Panel.Controls.Add(Me.UltraTree1)
        Me.SmerniceTree_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.SmerniceTree_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SmerniceTree_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.SmerniceTree_Fill_Panel.Name = "SmerniceTree_Fill_Panel"
        Me.SmerniceTree_Fill_Panel.Size = New System.Drawing.Size(245, 381)
        Me.SmerniceTree_Fill_Panel.TabIndex = 0
        '
        '_SmerniceTree_Toolbars_Dock_Area_Left
        '
        Me._SmerniceTree_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SmerniceTree_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._SmerniceTree_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._SmerniceTree_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SmerniceTree_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._SmerniceTree_Toolbars_Dock_Area_Left.Name = "_SmerniceTree_Toolbars_Dock_Area_Left"
        Me._SmerniceTree_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 381)
        Me._SmerniceTree_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_SmerniceTree_Toolbars_Dock_Area_Right
        '
        Me._SmerniceTree_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SmerniceTree_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._SmerniceTree_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._SmerniceTree_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SmerniceTree_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(245, 27)
        Me._SmerniceTree_Toolbars_Dock_Area_Right.Name = "_SmerniceTree_Toolbars_Dock_Area_Right"
        Me._SmerniceTree_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 381)
        Me._SmerniceTree_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_SmerniceTree_Toolbars_Dock_Area_Top
        '
        Me._SmerniceTree_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SmerniceTree_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._SmerniceTree_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._SmerniceTree_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SmerniceTree_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._SmerniceTree_Toolbars_Dock_Area_Top.Name = "_SmerniceTree_Toolbars_Dock_Area_Top"
        Me._SmerniceTree_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(245, 27)
        Me._SmerniceTree_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_SmerniceTree_Toolbars_Dock_Area_Bottom
        '
        Me._SmerniceTree_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SmerniceTree_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._SmerniceTree_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._SmerniceTree_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SmerniceTree_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 408)
        Me._SmerniceTree_Toolbars_Dock_Area_Bottom.Name = "_SmerniceTree_Toolbars_Dock_Area_Bottom"
        Me._SmerniceTree_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(245, 0)
        Me._SmerniceTree_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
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
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, PopupMenuTool2})
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.True
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance3.Image = Global.IxleZa.Smernice.My.Resources.Resources.Folder_open_16
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool5.SharedPropsInternal.Caption = "Nová složka"
        ButtonTool5.SharedPropsInternal.Tag = "<LS:16#>"
        Appearance5.Image = Global.IxleZa.Smernice.My.Resources.Resources.Delete
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool6.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool6.SharedPropsInternal.Tag = "<LS:17#>"
        Appearance2.Image = Global.IxleZa.Smernice.My.Resources.Resources.Rename_16
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool7.SharedPropsInternal.Caption = "Přejmenovat"
        ButtonTool7.SharedPropsInternal.Tag = "<LS:18#>"
        Appearance4.Image = Global.IxleZa.Smernice.My.Resources.Resources.RefreshB_16
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool8.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool8.SharedPropsInternal.Tag = "<LS:19#>"
        PopupMenuTool1.SharedPropsInternal.Caption = "mnPopUp"
        PopupMenuTool1.SharedPropsInternal.Visible = False
        ButtonTool12.InstanceProps.IsFirstInGroup = True
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        ButtonTool13.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool11, ButtonTool12, ButtonTool10, ButtonTool13})
        Appearance6.Image = Global.IxleZa.Smernice.My.Resources.Resources.File_16
        ButtonTool14.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool14.SharedPropsInternal.Caption = "Nová směrnice"
        ButtonTool14.SharedPropsInternal.Tag = "<LS:20#>"
        Appearance7.Image = Global.IxleZa.Smernice.My.Resources.Resources.Edit
        ButtonTool15.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool15.SharedPropsInternal.Caption = "Upravit směrnici"
        ButtonTool15.SharedPropsInternal.Tag = "<LS:21#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, PopupMenuTool1, ButtonTool14, ButtonTool15})
        '
        'SmerniceTree
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SmerniceTree_Fill_Panel)
        Me.Controls.Add(Me._SmerniceTree_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._SmerniceTree_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._SmerniceTree_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._SmerniceTree_Toolbars_Dock_Area_Top)
        Me.Name = "SmerniceTree"
        Me.Size = New System.Drawing.Size(245, 408)
        CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SmerniceTree_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraTree1 As Ixleza.Controls.ITreeView
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents SmerniceTree_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _SmerniceTree_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _SmerniceTree_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _SmerniceTree_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _SmerniceTree_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

End Class
