<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlNavrhy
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar4 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim Add22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Delete22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Uzamknout2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Uzamknout")
        Dim Seting22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Seting")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Add11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Delete11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Seting11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Seting")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Aktualizovat11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim Add1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Uzamknout1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Uzamknout")
        Dim Delete2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Seting1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Seting")
        Dim Aktualizovat1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim mnPopUp As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim Add As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Uzamknout As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Uzamknout")
        Dim Delete As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Seting As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Seting")
        Dim Aktualizovat As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Uzamknout4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Uzamknout")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ctlNavrhy_Fill_Panel = New System.Windows.Forms.Panel
        Me.grd = New Core.IxleZaGrid
        Me._ctlNavrhy_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._ctlNavrhy_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ctlNavrhy_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ctlNavrhy_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.ctlNavrhy_Fill_Panel.SuspendLayout()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ctlNavrhy_Fill_Panel
        '
        Me.ctlNavrhy_Fill_Panel.Controls.Add(Me.grd)
        Me.ctlNavrhy_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ctlNavrhy_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctlNavrhy_Fill_Panel.Location = New System.Drawing.Point(0, 46)
        Me.ctlNavrhy_Fill_Panel.Name = "ctlNavrhy_Fill_Panel"
        Me.ctlNavrhy_Fill_Panel.Size = New System.Drawing.Size(402, 387)
        Me.ctlNavrhy_Fill_Panel.TabIndex = 0
        '
        'grd
        '
        Me.grd.AddButtonText = "Nová položka"
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.grd, "PopupMenuTool1")
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 0)
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(402, 387)
        Me.grd.StyleSetName = "gridstyle1"
        Me.grd.TabIndex = 0
        Me.grd.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        Me.grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.grd.ViewAddButton = False
        '
        '_ctlNavrhy_Toolbars_Dock_Area_Left
        '
        Me._ctlNavrhy_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlNavrhy_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._ctlNavrhy_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ctlNavrhy_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlNavrhy_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 46)
        Me._ctlNavrhy_Toolbars_Dock_Area_Left.Name = "_ctlNavrhy_Toolbars_Dock_Area_Left"
        Me._ctlNavrhy_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 387)
        Me._ctlNavrhy_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraToolbarsManager1.Appearance = Appearance6
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.MdiMergeable = False
        Appearance1.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.UltraToolbarsManager1.MenuSettings.Appearance = Appearance1
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2010
        UltraToolbar4.DockedColumn = 0
        UltraToolbar4.DockedRow = 0
        Seting22.InstanceProps.IsFirstInGroup = True
        UltraToolbar4.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Add22, Delete22, Uzamknout2, Seting22})
        UltraToolbar4.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        UltraToolbar4.Settings.UseLargeImages = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar4.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar4})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.[Single]
        Appearance5.ForeColor = System.Drawing.Color.Black
        Me.UltraToolbarsManager1.ToolbarSettings.ToolAppearance = Appearance5
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance18.Image = My.Resources.Resources.Document_Add
        Add11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance18
        Add11.SharedPropsInternal.Caption = "Nový"
        Add11.SharedPropsInternal.Tag = "<LS:126#>"
        Appearance19.Image = My.Resources.Resources.Document_Delete
        Delete11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance19
        Delete11.SharedPropsInternal.Caption = "Odstranit"
        Delete11.SharedPropsInternal.Tag = "<LS:127#>"
        Appearance2.Image = My.Resources.Resources.Options_32
        Seting11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        Seting11.SharedPropsInternal.Caption = "Nastavení"
        Seting11.SharedPropsInternal.Tag = "<LS:128#>"
        Appearance4.Image = My.Resources.Resources.Refresh_16
        Aktualizovat11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        Aktualizovat11.SharedPropsInternal.Caption = "Aktualizovat"
        Aktualizovat11.SharedPropsInternal.Tag = "<LS:129#>"
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenuTool1"
        Uzamknout1.InstanceProps.IsFirstInGroup = True
        Seting1.InstanceProps.IsFirstInGroup = True
        Aktualizovat1.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Add1, Uzamknout1, Delete2, Seting1, Aktualizovat1})
        mnPopUp.SharedPropsInternal.Caption = "mnPopUp"
        Delete.InstanceProps.IsFirstInGroup = True
        Seting.InstanceProps.IsFirstInGroup = True
        Aktualizovat.InstanceProps.IsFirstInGroup = True
        mnPopUp.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Add, Uzamknout, Delete, Seting, Aktualizovat})
        Appearance3.Image = My.Resources.Resources.Secure
        Uzamknout4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        Uzamknout4.SharedPropsInternal.Caption = "Uzamknout"
        Uzamknout4.SharedPropsInternal.Tag = "<LS:130#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Add11, Delete11, Seting11, Aktualizovat11, PopupMenuTool1, mnPopUp, Uzamknout4})
        '
        '_ctlNavrhy_Toolbars_Dock_Area_Right
        '
        Me._ctlNavrhy_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlNavrhy_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._ctlNavrhy_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ctlNavrhy_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlNavrhy_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(402, 46)
        Me._ctlNavrhy_Toolbars_Dock_Area_Right.Name = "_ctlNavrhy_Toolbars_Dock_Area_Right"
        Me._ctlNavrhy_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 387)
        Me._ctlNavrhy_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlNavrhy_Toolbars_Dock_Area_Top
        '
        Me._ctlNavrhy_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlNavrhy_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._ctlNavrhy_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ctlNavrhy_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlNavrhy_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ctlNavrhy_Toolbars_Dock_Area_Top.Name = "_ctlNavrhy_Toolbars_Dock_Area_Top"
        Me._ctlNavrhy_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(402, 46)
        Me._ctlNavrhy_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlNavrhy_Toolbars_Dock_Area_Bottom
        '
        Me._ctlNavrhy_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlNavrhy_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._ctlNavrhy_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ctlNavrhy_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlNavrhy_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 433)
        Me._ctlNavrhy_Toolbars_Dock_Area_Bottom.Name = "_ctlNavrhy_Toolbars_Dock_Area_Bottom"
        Me._ctlNavrhy_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(402, 0)
        Me._ctlNavrhy_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ctlNavrhy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ctlNavrhy_Fill_Panel)
        Me.Controls.Add(Me._ctlNavrhy_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ctlNavrhy_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ctlNavrhy_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._ctlNavrhy_Toolbars_Dock_Area_Bottom)
        Me.Name = "ctlNavrhy"
        Me.Size = New System.Drawing.Size(402, 433)
        Me.ctlNavrhy_Fill_Panel.ResumeLayout(False)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents ctlNavrhy_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _ctlNavrhy_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlNavrhy_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlNavrhy_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlNavrhy_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents grd As Core.IxleZaGrid
End Class
