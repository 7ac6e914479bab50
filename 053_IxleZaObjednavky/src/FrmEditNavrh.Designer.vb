Partial Class FrmEditNavrh
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabControl3 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TxtPopis As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents FrmEditNavrh_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmEditNavrh_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmEditNavrh_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmEditNavrh_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmEditNavrh_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Label4 As Ixleza.Controls.ILabel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Appearance1 = New Infragistics.Win.Appearance()
        Dim Resources1 As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEditNavrh))
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TxtPopis = New Ixleza.Controls.ITextEditor()
        Me.TxtNazev = New Ixleza.Controls.ITextEditor()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.UltraTabControl3 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.FrmEditNavrh_Fill_Panel = New System.Windows.Forms.Panel()
        Me._FrmEditNavrh_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmEditNavrh_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmEditNavrh_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmEditNavrh_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.TxtPopis,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TxtNazev,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.UltraTabControl3,System.ComponentModel.ISupportInitialize).BeginInit
        Me.UltraTabControl3.SuspendLayout
        CType(Me.UltraToolbarsManager1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.FrmEditNavrh_Fill_Panel.SuspendLayout
        Me.SuspendLayout
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.TxtPopis)
        Me.UltraTabPageControl3.Controls.Add(Me.TxtNazev)
        Me.UltraTabPageControl3.Controls.Add(Me.Label3)
        Me.UltraTabPageControl3.Controls.Add(Me.Label4)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(532, 117)
        '
        'TxtPopis
        '
        Me.TxtPopis.Location = New System.Drawing.Point(158, 24)
        Me.TxtPopis.Multiline = true
        Me.TxtPopis.Name = "TxtPopis"
        Me.TxtPopis.Size = New System.Drawing.Size(372, 88)
        Me.TxtPopis.TabIndex = 52
        '
        'TxtNazev
        '
        Me.TxtNazev.Location = New System.Drawing.Point(158, 2)
        Me.TxtNazev.Name = "TxtNazev"
        Me.TxtNazev.Size = New System.Drawing.Size(372, 21)
        Me.TxtNazev.TabIndex = 51
        '
        'Label3
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance3
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(2, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(154, 20)
        Me.Label3.TabIndex = 50
        Me.Label3.Tag = "<LS:4#>"
        Me.Label3.Text = "Popis návrhu :"
        '
        'Label4
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance4
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(2, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(154, 20)
        Me.Label4.TabIndex = 49
        Me.Label4.Tag = "<LS:3#>"
        Me.Label4.Text = "Název návrhu :"
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(452, 150)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = false
        Me.BtnCancel.Size = New System.Drawing.Size(92, 30)
        Me.BtnCancel.TabIndex = 58
        Me.BtnCancel.Tag = "<LS:6#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(Resources1.GetObject("Appearance1.Image"),Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.Location = New System.Drawing.Point(360, 150)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = false
        Me.BtnOK.Size = New System.Drawing.Size(88, 30)
        Me.BtnOK.TabIndex = 55
        Me.BtnOK.Tag = "<LS:5#>"
        Me.BtnOK.Text = "Uložit"
        '
        'UltraTabControl3
        '
        Me.UltraTabControl3.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabControl3.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl3.Location = New System.Drawing.Point(10, 8)
        Me.UltraTabControl3.Name = "UltraTabControl3"
        Me.UltraTabControl3.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UltraTabControl3.Size = New System.Drawing.Size(534, 138)
        Me.UltraTabControl3.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl3.TabIndex = 59
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Informace o návrhu"
        Me.UltraTabControl3.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3})
        Me.UltraTabControl3.Tag = "<LS:2#>"
        Me.UltraTabControl3.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(532, 117)
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        '
        'FrmEditNavrh_Fill_Panel
        '
        Me.FrmEditNavrh_Fill_Panel.Controls.Add(Me.UltraTabControl3)
        Me.FrmEditNavrh_Fill_Panel.Controls.Add(Me.BtnCancel)
        Me.FrmEditNavrh_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmEditNavrh_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmEditNavrh_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmEditNavrh_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.FrmEditNavrh_Fill_Panel.Name = "FrmEditNavrh_Fill_Panel"
        Me.FrmEditNavrh_Fill_Panel.Size = New System.Drawing.Size(550, 186)
        Me.FrmEditNavrh_Fill_Panel.TabIndex = 0
        '
        '_FrmEditNavrh_Toolbars_Dock_Area_Left
        '
        Me._FrmEditNavrh_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmEditNavrh_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(219,Byte),Integer), CType(CType(255,Byte),Integer))
        Me._FrmEditNavrh_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmEditNavrh_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmEditNavrh_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmEditNavrh_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FrmEditNavrh_Toolbars_Dock_Area_Left.Name = "_FrmEditNavrh_Toolbars_Dock_Area_Left"
        Me._FrmEditNavrh_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 186)
        Me._FrmEditNavrh_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmEditNavrh_Toolbars_Dock_Area_Right
        '
        Me._FrmEditNavrh_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmEditNavrh_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(219,Byte),Integer), CType(CType(255,Byte),Integer))
        Me._FrmEditNavrh_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmEditNavrh_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmEditNavrh_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmEditNavrh_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(554, 24)
        Me._FrmEditNavrh_Toolbars_Dock_Area_Right.Name = "_FrmEditNavrh_Toolbars_Dock_Area_Right"
        Me._FrmEditNavrh_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 186)
        Me._FrmEditNavrh_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmEditNavrh_Toolbars_Dock_Area_Top
        '
        Me._FrmEditNavrh_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmEditNavrh_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(219,Byte),Integer), CType(CType(255,Byte),Integer))
        Me._FrmEditNavrh_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmEditNavrh_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmEditNavrh_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmEditNavrh_Toolbars_Dock_Area_Top.Name = "_FrmEditNavrh_Toolbars_Dock_Area_Top"
        Me._FrmEditNavrh_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(558, 24)
        Me._FrmEditNavrh_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmEditNavrh_Toolbars_Dock_Area_Bottom
        '
        Me._FrmEditNavrh_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmEditNavrh_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(219,Byte),Integer), CType(CType(255,Byte),Integer))
        Me._FrmEditNavrh_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmEditNavrh_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmEditNavrh_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmEditNavrh_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 210)
        Me._FrmEditNavrh_Toolbars_Dock_Area_Bottom.Name = "_FrmEditNavrh_Toolbars_Dock_Area_Bottom"
        Me._FrmEditNavrh_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(558, 4)
        Me._FrmEditNavrh_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmEditNavrh
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(558, 214)
        Me.Controls.Add(Me.FrmEditNavrh_Fill_Panel)
        Me.Controls.Add(Me._FrmEditNavrh_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmEditNavrh_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmEditNavrh_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmEditNavrh_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmEditNavrh"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:1#>"
        Me.Text = "Návrh objednávky"
        Me.UltraTabPageControl3.ResumeLayout(false)
        Me.UltraTabPageControl3.PerformLayout
        CType(Me.TxtPopis,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TxtNazev,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.UltraTabControl3,System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraTabControl3.ResumeLayout(false)
        CType(Me.UltraToolbarsManager1,System.ComponentModel.ISupportInitialize).EndInit
        Me.FrmEditNavrh_Fill_Panel.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
End Class
