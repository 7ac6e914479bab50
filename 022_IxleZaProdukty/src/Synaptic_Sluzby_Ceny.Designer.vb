<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Synaptic_Sluzby_Ceny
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Synaptic_Sluzby_Ceny))
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("B")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("F")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ChkPrevzitOdDodavatele = New Ixleza.Controls.IStandardCheckBox()
        Me.Grd = New Core.IxleZaGrid()
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.LblCenikDodavatele = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.cboRegionlaniCenik = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Panel2 = New System.Windows.Forms.Panel()
        CType(Me.ChkPrevzitOdDodavatele, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.cboRegionlaniCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChkPrevzitOdDodavatele
        '
        Me.ChkPrevzitOdDodavatele.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChkPrevzitOdDodavatele.Location = New System.Drawing.Point(10, 5)
        Me.ChkPrevzitOdDodavatele.Name = "ChkPrevzitOdDodavatele"
        Me.ChkPrevzitOdDodavatele.Size = New System.Drawing.Size(367, 18)
        Me.ChkPrevzitOdDodavatele.TabIndex = 19
        Me.ChkPrevzitOdDodavatele.Tag = "<LS:554#>"
        Me.ChkPrevzitOdDodavatele.Text = "Převzít ceny z ceníku dodavatele"
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mnPopUp")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(0, 54)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        Me.Grd.Size = New System.Drawing.Size(686, 294)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 251
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        '_Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Left
        '
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Left.Name = "_Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Left"
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 323)
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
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
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, PopupMenuTool2})
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        UltraToolbar1.Settings.ToolDisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        UltraToolbar1.Text = "tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        appearance7.Image = Global.IxleZa.Produkty.My.Resources.Resources.Edit
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = appearance7
        ButtonTool8.SharedPropsInternal.Caption = "Otevřít"
        ButtonTool8.SharedPropsInternal.Tag = "<LS:557#>"
        Appearance3.Image = Global.IxleZa.Produkty.My.Resources.Resources.Save_Move_Up
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool7.SharedPropsInternal.Caption = "Export"
        ButtonTool7.SharedPropsInternal.Tag = "<LS:558#>"
        Appearance4.Image = Global.IxleZa.Produkty.My.Resources.Resources.Refresh_16
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool9.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool9.SharedPropsInternal.Tag = "<LS:559#>"
        PopupMenuTool3.SharedPropsInternal.Caption = "mnPopUp"
        PopupMenuTool3.SharedPropsInternal.Visible = False
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool4, ButtonTool5})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool8, ButtonTool7, ButtonTool9, PopupMenuTool3})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Right
        '
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(686, 25)
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Right.Name = "_Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Right"
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 323)
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Top
        '
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Top.Name = "_Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Top"
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(686, 25)
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Bottom
        '
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 348)
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Bottom.Name = "_Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Bottom"
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(686, 0)
        Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'LblCenikDodavatele
        '
        Me.LblCenikDodavatele.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.Image = Global.IxleZa.Produkty.My.Resources.Resources.Info_16
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance6.TextHAlignAsString = "Center"
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblCenikDodavatele.Appearance = Appearance6
        Me.LblCenikDodavatele.Location = New System.Drawing.Point(110, 136)
        Me.LblCenikDodavatele.Name = "LblCenikDodavatele"
        Me.LblCenikDodavatele.Size = New System.Drawing.Size(466, 76)
        Me.LblCenikDodavatele.TabIndex = 256
        Me.LblCenikDodavatele.Tag = ""
        Me.LblCenikDodavatele.Text = resources.GetString("LblCenikDodavatele.Text")
        Me.LblCenikDodavatele.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.ChkPrevzitOdDodavatele)
        Me.Panel1.Controls.Add(Me.UltraLabel5)
        Me.Panel1.Controls.Add(Me.cboRegionlaniCenik)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10, 5, 5, 5)
        Me.Panel1.Size = New System.Drawing.Size(686, 28)
        Me.Panel1.TabIndex = 261
        '
        'UltraLabel5
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance1
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel5.Location = New System.Drawing.Point(377, 5)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(120, 18)
        Me.UltraLabel5.TabIndex = 360
        Me.UltraLabel5.Tag = "<LS:555#>"
        Me.UltraLabel5.Text = "Regionální ceník :"
        '
        'cboRegionlaniCenik
        '
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.cboRegionlaniCenik.Appearance = Appearance9
        Me.cboRegionlaniCenik.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.Image = Global.IxleZa.Produkty.My.Resources.Resources.GoLeft_16
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton2.Appearance = Appearance2
        EditorButton2.Key = "B"
        Appearance8.Image = Global.IxleZa.Produkty.My.Resources.Resources.GoRight_16
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton1.Appearance = Appearance8
        EditorButton1.Key = "F"
        Me.cboRegionlaniCenik.ButtonsLeft.Add(EditorButton2)
        Me.cboRegionlaniCenik.ButtonsLeft.Add(EditorButton1)
        Me.cboRegionlaniCenik.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cboRegionlaniCenik.Dock = System.Windows.Forms.DockStyle.Right
        Me.cboRegionlaniCenik.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRegionlaniCenik.Location = New System.Drawing.Point(497, 5)
        Me.cboRegionlaniCenik.Name = "cboRegionlaniCenik"
        Me.cboRegionlaniCenik.Size = New System.Drawing.Size(184, 19)
        Me.cboRegionlaniCenik.TabIndex = 359
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 53)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(686, 1)
        Me.Panel2.TabIndex = 266
        '
        'Synaptic_Sluzby_Ceny
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.LblCenikDodavatele)
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Bottom)
        Me.Name = "Synaptic_Sluzby_Ceny"
        Me.Size = New System.Drawing.Size(686, 348)
        CType(Me.ChkPrevzitOdDodavatele, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cboRegionlaniCenik, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ChkPrevzitOdDodavatele As Ixleza.Controls.IStandardCheckBox
    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents LblCenikDodavatele As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents cboRegionlaniCenik As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents _Synaptic_Sluzby_Ceny_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
