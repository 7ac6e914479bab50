<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStrukturaFirmy
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        resources = New System.ComponentModel.ComponentResourceManager(GetType(FrmStrukturaFirmy))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Zamestnanci_Seznam1 = New IxleZa.Personalistika.Zamestnanci_Seznam()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Zamestnanci_Struktura1 = New IxleZa.Personalistika.Zamestnanci_Struktura()
        Me.BtnAdd = New Ixleza.Controls.IStandardButton()
        Me.BtnRemove = New Ixleza.Controls.IStandardButton()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabControl2 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.FrmStrukturaFirmy_Fill_Panel = New System.Windows.Forms.Panel()
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmStrukturaFirmy_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Zamestnanci_Seznam1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(268, 403)
        '
        'Zamestnanci_Seznam1
        '
        Me.Zamestnanci_Seznam1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Zamestnanci_Seznam1.Location = New System.Drawing.Point(0, 0)
        Me.Zamestnanci_Seznam1.Name = "Zamestnanci_Seznam1"
        Me.Zamestnanci_Seznam1.Size = New System.Drawing.Size(268, 403)
        Me.Zamestnanci_Seznam1.TabIndex = 1
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Zamestnanci_Struktura1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(384, 401)
        '
        'Zamestnanci_Struktura1
        '
        Me.Zamestnanci_Struktura1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Zamestnanci_Struktura1.Location = New System.Drawing.Point(0, 0)
        Me.Zamestnanci_Struktura1.Name = "Zamestnanci_Struktura1"
        Me.Zamestnanci_Struktura1.Size = New System.Drawing.Size(384, 401)
        Me.Zamestnanci_Struktura1.TabIndex = 0
        '
        'BtnAdd
        '
        Me.BtnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAdd.AutoTranslate = True
        Me.BtnAdd.Location = New System.Drawing.Point(402, 176)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.ShowOutline = False
        Me.BtnAdd.Size = New System.Drawing.Size(62, 24)
        Me.BtnAdd.TabIndex = 2
        Me.BtnAdd.Tag = "<LS:136#>"
        Me.BtnAdd.Text = "<<<"
        '
        'BtnRemove
        '
        Me.BtnRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRemove.AutoTranslate = True
        Me.BtnRemove.Location = New System.Drawing.Point(402, 202)
        Me.BtnRemove.Name = "BtnRemove"
        Me.BtnRemove.ShowOutline = False
        Me.BtnRemove.Size = New System.Drawing.Size(62, 24)
        Me.BtnRemove.TabIndex = 3
        Me.BtnRemove.Tag = "<LS:137#>"
        Me.BtnRemove.Text = ">>>"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl1.AutoTranslate = True
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Location = New System.Drawing.Point(470, 6)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(270, 424)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.UltraTabControl1.TabIndex = 4
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Tag = "<LS:488#>"
        UltraTab1.Text = "Zaměstnanci bez nadřízené osoby"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(268, 403)
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl2.AutoTranslate = True
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl2.Location = New System.Drawing.Point(10, 8)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(386, 422)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.UltraTabControl2.TabIndex = 5
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Tag = "<LS:487#>"
        UltraTab2.Text = "Struktura firmy"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2})
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(384, 401)
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'FrmStrukturaFirmy_Fill_Panel
        '
        Me.FrmStrukturaFirmy_Fill_Panel.Controls.Add(Me.UltraTabControl2)
        Me.FrmStrukturaFirmy_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.FrmStrukturaFirmy_Fill_Panel.Controls.Add(Me.BtnRemove)
        Me.FrmStrukturaFirmy_Fill_Panel.Controls.Add(Me.BtnAdd)
        Me.FrmStrukturaFirmy_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmStrukturaFirmy_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmStrukturaFirmy_Fill_Panel.Location = New System.Drawing.Point(4, 27)
        Me.FrmStrukturaFirmy_Fill_Panel.Name = "FrmStrukturaFirmy_Fill_Panel"
        Me.FrmStrukturaFirmy_Fill_Panel.Size = New System.Drawing.Size(748, 471)
        Me.FrmStrukturaFirmy_Fill_Panel.TabIndex = 0
        '
        '_FrmStrukturaFirmy_Toolbars_Dock_Area_Left
        '
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Left.Name = "_FrmStrukturaFirmy_Toolbars_Dock_Area_Left"
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 471)
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmStrukturaFirmy_Toolbars_Dock_Area_Right
        '
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(752, 27)
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Right.Name = "_FrmStrukturaFirmy_Toolbars_Dock_Area_Right"
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 471)
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmStrukturaFirmy_Toolbars_Dock_Area_Top
        '
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Top.Name = "_FrmStrukturaFirmy_Toolbars_Dock_Area_Top"
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(756, 27)
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmStrukturaFirmy_Toolbars_Dock_Area_Bottom
        '
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 498)
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Bottom.Name = "_FrmStrukturaFirmy_Toolbars_Dock_Area_Bottom"
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(756, 4)
        Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmStrukturaFirmy
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(756, 502)
        Me.Controls.Add(Me.FrmStrukturaFirmy_Fill_Panel)
        Me.Controls.Add(Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmStrukturaFirmy_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(756, 502)
        Me.Name = "FrmStrukturaFirmy"
        Me.Tag = "<LS:135#>"
        Me.Text = "Organizační struktura firmy"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmStrukturaFirmy_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Zamestnanci_Struktura1 As IxleZa.Personalistika.Zamestnanci_Struktura
    Friend WithEvents Zamestnanci_Seznam1 As IxleZa.Personalistika.Zamestnanci_Seznam
    Friend WithEvents BtnAdd As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnRemove As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabControl2 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents FrmStrukturaFirmy_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmStrukturaFirmy_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmStrukturaFirmy_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmStrukturaFirmy_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmStrukturaFirmy_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
End Class
