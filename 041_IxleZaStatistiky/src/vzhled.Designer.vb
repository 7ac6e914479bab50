<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Vzhled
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

    Friend WithEvents LstPole As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Vzhled_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Vzhled_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Vzhled_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Vzhled_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BtnClose As Ixleza.Controls.IStandardButton
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Vzhled))
        Me.LstPole = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnClose = New Ixleza.Controls.IStandardButton()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Vzhled_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Vzhled_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Vzhled_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Vzhled_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LstPole
        '
        Me.LstPole.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LstPole.CheckBoxes = True
        Me.LstPole.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.LstPole.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstPole.FullRowSelect = True
        Me.LstPole.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LstPole.HideSelection = False
        Me.LstPole.Location = New System.Drawing.Point(4, 27)
        Me.LstPole.Name = "LstPole"
        Me.LstPole.Size = New System.Drawing.Size(314, 317)
        Me.LstPole.TabIndex = 296
        Me.LstPole.UseCompatibleStateImageBehavior = False
        Me.LstPole.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Název sloupce"
        Me.ColumnHeader1.Width = 298
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 344)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(314, 26)
        Me.Panel1.TabIndex = 297
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.AutoTranslate = True
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Location = New System.Drawing.Point(238, 2)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.ShowOutline = False
        Me.BtnClose.Size = New System.Drawing.Size(74, 22)
        Me.BtnClose.TabIndex = 307
        Me.BtnClose.Text = "Zavřít"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardMDI
        '
        '_Vzhled_Toolbars_Dock_Area_Left
        '
        Me._Vzhled_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Vzhled_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Vzhled_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Vzhled_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Vzhled_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Vzhled_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Vzhled_Toolbars_Dock_Area_Left.Name = "_Vzhled_Toolbars_Dock_Area_Left"
        Me._Vzhled_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 343)
        Me._Vzhled_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Vzhled_Toolbars_Dock_Area_Right
        '
        Me._Vzhled_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Vzhled_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Vzhled_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Vzhled_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Vzhled_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Vzhled_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(318, 27)
        Me._Vzhled_Toolbars_Dock_Area_Right.Name = "_Vzhled_Toolbars_Dock_Area_Right"
        Me._Vzhled_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 343)
        Me._Vzhled_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Vzhled_Toolbars_Dock_Area_Top
        '
        Me._Vzhled_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Vzhled_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Vzhled_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Vzhled_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Vzhled_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Vzhled_Toolbars_Dock_Area_Top.Name = "_Vzhled_Toolbars_Dock_Area_Top"
        Me._Vzhled_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(322, 27)
        Me._Vzhled_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Vzhled_Toolbars_Dock_Area_Bottom
        '
        Me._Vzhled_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Vzhled_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Vzhled_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Vzhled_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Vzhled_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Vzhled_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 370)
        Me._Vzhled_Toolbars_Dock_Area_Bottom.Name = "_Vzhled_Toolbars_Dock_Area_Bottom"
        Me._Vzhled_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(322, 4)
        Me._Vzhled_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Vzhled
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(322, 374)
        Me.Controls.Add(Me.LstPole)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me._Vzhled_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Vzhled_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Vzhled_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Vzhled_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "Vzhled"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Výběr sloupců přehledu"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
