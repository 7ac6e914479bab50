<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Synaptic_Sklad_Podkarty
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

    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    'REQUIRED by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Možnosti")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SK")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PK")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Prevod")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Možnosti")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SK")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PK")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KartaDodavatele")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KartaDodavatele")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Grd = New Core.IxleZaGrid()
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "Možnosti")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(0, 25)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        Me.Grd.Size = New System.Drawing.Size(632, 295)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 243
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        '_Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Left
        '
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Left.Name = "_Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Left"
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 295)
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        ButtonTool13.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool2, ButtonTool13})
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.True
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance4.Image = Global.IxleZa.Sklad.My.Resources.Resources.Zastupce
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool3.SharedPropsInternal.Caption = "Skladová karta"
        ButtonTool3.SharedPropsInternal.Tag = "<LS:458#>"
        Appearance5.Image = Global.IxleZa.Sklad.My.Resources.Resources.Zastupce
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool4.SharedPropsInternal.Caption = "Produktová karta"
        ButtonTool4.SharedPropsInternal.Tag = "<LS:459#>"
        ButtonTool5.SharedPropsInternal.Caption = "Převod na jiný sklad"
        ButtonTool5.SharedPropsInternal.Tag = "<LS:460#>"
        Appearance6.Image = Global.IxleZa.Sklad.My.Resources.Resources.Save_Move_Up
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool6.SharedPropsInternal.Caption = "Export"
        ButtonTool6.SharedPropsInternal.Tag = "<LS:461#>"
        Appearance7.Image = Global.IxleZa.Sklad.My.Resources.Resources.Zastupce
        PopupMenuTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        PopupMenuTool2.SharedPropsInternal.Caption = "Vazby"
        PopupMenuTool2.SharedPropsInternal.Tag = "<LS:462#>"
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        Appearance2.Image = Global.IxleZa.Sklad.My.Resources.Resources.refresh_16
        ButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool11.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool11.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        ButtonTool11.SharedPropsInternal.Tag = "<LS:463#>"
        Appearance8.Image = Global.IxleZa.Sklad.My.Resources.Resources.Zastupce
        ButtonTool12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        ButtonTool12.SharedPropsInternal.Caption = "Karta partnera (dodavatele)"
        ButtonTool12.SharedPropsInternal.Tag = "<LS:464#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, PopupMenuTool2, ButtonTool11, ButtonTool12})
        '
        '_Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Right
        '
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(632, 25)
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Right.Name = "_Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Right"
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 295)
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Top
        '
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Top.Name = "_Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Top"
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(632, 25)
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Bottom
        '
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 320)
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Bottom.Name = "_Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Bottom"
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(632, 0)
        Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Synaptic_Sklad_Podkarty
        '
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Synaptic_Sklad_Podkarty_Toolbars_Dock_Area_Bottom)
        Me.Name = "Synaptic_Sklad_Podkarty"
        Me.Size = New System.Drawing.Size(632, 320)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
