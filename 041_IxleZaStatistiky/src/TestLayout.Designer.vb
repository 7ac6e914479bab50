<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TestLayout
#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Grd = New Core.IxleZaGrid
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.mn_Open = New System.Windows.Forms.MenuItem
        Me.mn_SK = New System.Windows.Forms.MenuItem
        Me.mn_PK = New System.Windows.Forms.MenuItem
        Me.mn_AK = New System.Windows.Forms.MenuItem
        Me.MN_Prijemka = New System.Windows.Forms.MenuItem
        Me.mn_Vydejka = New System.Windows.Forms.MenuItem
        Me.mn_PrijDoklad = New System.Windows.Forms.MenuItem
        Me.mn_VydDoklad = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mn_Refresh = New System.Windows.Forms.MenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TreeSestavy = New System.Windows.Forms.TreeView
        Me.ContextMenu2 = New System.Windows.Forms.ContextMenu
        Me.mn_Run = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mn_RefreshTree = New System.Windows.Forms.MenuItem
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._TestLayout_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._TestLayout_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._TestLayout_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._TestLayout_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(200, 55)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        Me.Grd.Size = New System.Drawing.Size(640, 415)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 1
        Me.Grd.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.Grd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.ViewAddButton = False
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mn_Open, Me.MenuItem1, Me.mn_Refresh})
        '
        'mn_Open
        '
        Me.mn_Open.Index = 0
        Me.mn_Open.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mn_SK, Me.mn_PK, Me.mn_AK, Me.MN_Prijemka, Me.mn_Vydejka, Me.mn_PrijDoklad, Me.mn_VydDoklad})
        Me.mn_Open.Text = "Otevřít"
        '
        'mn_SK
        '
        Me.mn_SK.Index = 0
        Me.mn_SK.Text = "Skladová karta"
        '
        'mn_PK
        '
        Me.mn_PK.Index = 1
        Me.mn_PK.Text = "Produktová karta"
        '
        'mn_AK
        '
        Me.mn_AK.Index = 2
        Me.mn_AK.Text = "Adesní karta"
        '
        'MN_Prijemka
        '
        Me.MN_Prijemka.Index = 3
        Me.MN_Prijemka.Text = "Příjemka"
        '
        'mn_Vydejka
        '
        Me.mn_Vydejka.Index = 4
        Me.mn_Vydejka.Text = "Výdejka"
        '
        'mn_PrijDoklad
        '
        Me.mn_PrijDoklad.Index = 5
        Me.mn_PrijDoklad.Text = "Přiajtý doklad"
        '
        'mn_VydDoklad
        '
        Me.mn_VydDoklad.Index = 6
        Me.mn_VydDoklad.Text = "Vydaný doklad"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.Text = "-"
        '
        'mn_Refresh
        '
        Me.mn_Refresh.Index = 2
        Me.mn_Refresh.Text = "Aktualizovat"
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(200, 31)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(640, 24)
        Me.Panel1.TabIndex = 2
        '
        'TreeSestavy
        '
        Me.TreeSestavy.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeSestavy.ContextMenu = Me.ContextMenu2
        Me.TreeSestavy.Dock = System.Windows.Forms.DockStyle.Left
        Me.TreeSestavy.FullRowSelect = True
        Me.TreeSestavy.HideSelection = False
        Me.TreeSestavy.HotTracking = True
        Me.TreeSestavy.Location = New System.Drawing.Point(8, 31)
        Me.TreeSestavy.Name = "TreeSestavy"
        Me.TreeSestavy.Size = New System.Drawing.Size(184, 463)
        Me.TreeSestavy.TabIndex = 3
        '
        'ContextMenu2
        '
        Me.ContextMenu2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mn_Run, Me.MenuItem12, Me.MenuItem3, Me.MenuItem4, Me.MenuItem2, Me.mn_RefreshTree})
        '
        'mn_Run
        '
        Me.mn_Run.DefaultItem = True
        Me.mn_Run.Index = 0
        Me.mn_Run.Text = "Spustit"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 1
        Me.MenuItem12.Text = "-"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem5, Me.MenuItem6, Me.MenuItem7})
        Me.MenuItem3.Text = "Sestavy"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 0
        Me.MenuItem5.Text = "Nová"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.Text = "Upravit"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 2
        Me.MenuItem7.Text = "Odstranit"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem8, Me.MenuItem9, Me.MenuItem10})
        Me.MenuItem4.Text = "Vzhled"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 0
        Me.MenuItem8.Text = "Nový"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 1
        Me.MenuItem9.Text = "Upravit"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 2
        Me.MenuItem10.Text = "Odstranit"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 4
        Me.MenuItem2.Text = "-"
        '
        'mn_RefreshTree
        '
        Me.mn_RefreshTree.Index = 5
        Me.mn_RefreshTree.Text = "Aktualizovat"
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(192, 31)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(8, 463)
        Me.Splitter1.TabIndex = 4
        Me.Splitter1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PBar1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(200, 470)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(640, 24)
        Me.Panel2.TabIndex = 5
        '
        'PBar1
        '
        Me.PBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.PBar1.Location = New System.Drawing.Point(4, 2)
        Me.PBar1.Name = "PBar1"
        Me.PBar1.Size = New System.Drawing.Size(210, 20)
        Me.PBar1.TabIndex = 0
        Me.PBar1.Text = "[Formatted]"
        Me.PBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        '
        '_TestLayout_Toolbars_Dock_Area_Left
        '
        Me._TestLayout_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._TestLayout_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._TestLayout_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._TestLayout_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._TestLayout_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._TestLayout_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 31)
        Me._TestLayout_Toolbars_Dock_Area_Left.Name = "_TestLayout_Toolbars_Dock_Area_Left"
        Me._TestLayout_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 463)
        Me._TestLayout_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_TestLayout_Toolbars_Dock_Area_Right
        '
        Me._TestLayout_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._TestLayout_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._TestLayout_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._TestLayout_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._TestLayout_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._TestLayout_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(840, 31)
        Me._TestLayout_Toolbars_Dock_Area_Right.Name = "_TestLayout_Toolbars_Dock_Area_Right"
        Me._TestLayout_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 463)
        Me._TestLayout_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_TestLayout_Toolbars_Dock_Area_Top
        '
        Me._TestLayout_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._TestLayout_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._TestLayout_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._TestLayout_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._TestLayout_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._TestLayout_Toolbars_Dock_Area_Top.Name = "_TestLayout_Toolbars_Dock_Area_Top"
        Me._TestLayout_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(848, 31)
        Me._TestLayout_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_TestLayout_Toolbars_Dock_Area_Bottom
        '
        Me._TestLayout_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._TestLayout_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._TestLayout_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._TestLayout_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._TestLayout_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._TestLayout_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 494)
        Me._TestLayout_Toolbars_Dock_Area_Bottom.Name = "_TestLayout_Toolbars_Dock_Area_Bottom"
        Me._TestLayout_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(848, 8)
        Me._TestLayout_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'TestLayout
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(848, 502)
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.TreeSestavy)
        Me.Controls.Add(Me._TestLayout_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._TestLayout_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._TestLayout_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._TestLayout_Toolbars_Dock_Area_Bottom)
        Me.Name = "TestLayout"
        Me.Text = "TestLayout"
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents mn_Open As System.Windows.Forms.MenuItem
    Friend WithEvents mn_SK As System.Windows.Forms.MenuItem
    Friend WithEvents mn_PK As System.Windows.Forms.MenuItem
    Friend WithEvents mn_AK As System.Windows.Forms.MenuItem
    Friend WithEvents MN_Prijemka As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Vydejka As System.Windows.Forms.MenuItem
    Friend WithEvents mn_PrijDoklad As System.Windows.Forms.MenuItem
    Friend WithEvents mn_VydDoklad As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Refresh As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TreeSestavy As System.Windows.Forms.TreeView
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ContextMenu2 As System.Windows.Forms.ContextMenu
    Friend WithEvents mn_RefreshTree As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Run As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _TestLayout_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _TestLayout_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _TestLayout_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _TestLayout_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents PBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar

#End Region

End Class
