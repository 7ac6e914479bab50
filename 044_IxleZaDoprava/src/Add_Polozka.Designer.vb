<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Polozka
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents LblInfoName As Ixleza.Controls.ILabel
    Friend WithEvents TxtHodnota As Ixleza.Controls.ITextEditor
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Private components As System.ComponentModel.IContainer
    Friend WithEvents LblPrijemce As Ixleza.Controls.ILabel
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Add_Polozka_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Add_Polozka_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Polozka_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Polozka_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Polozka_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents LblDoprName As Ixleza.Controls.ILabel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Polozka))
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.LblInfoName = New Ixleza.Controls.ILabel
        Me.TxtHodnota = New Ixleza.Controls.ITextEditor
        Me.LblPrijemce = New Ixleza.Controls.ILabel
        Me.LblDoprName = New Ixleza.Controls.ILabel
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.Add_Polozka_Fill_Panel = New System.Windows.Forms.Panel
        Me._Add_Polozka_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Add_Polozka_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Add_Polozka_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Add_Polozka_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.TxtHodnota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_Polozka_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance1
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(4, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:128#>"
        Me.Label1.Text = "Příjemce :"
        '
        'Label2
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance2
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(4, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(148, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:129#>"
        Me.Label2.Text = "Název dopravy :"
        '
        'LblInfoName
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.LblInfoName.Appearance = Appearance3
        Me.LblInfoName.AutoTranslate = True
        Me.LblInfoName.Location = New System.Drawing.Point(4, 58)
        Me.LblInfoName.Name = "LblInfoName"
        Me.LblInfoName.Size = New System.Drawing.Size(148, 18)
        Me.LblInfoName.TabIndex = 2
        Me.LblInfoName.Tag = "<LS:130#>"
        Me.LblInfoName.Text = "Požadovaná informace :"
        '
        'TxtHodnota
        '
        Me.TxtHodnota.AutoTranslate = True
        Me.TxtHodnota.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtHodnota.Location = New System.Drawing.Point(154, 56)
        Me.TxtHodnota.Name = "TxtHodnota"
        Me.TxtHodnota.Size = New System.Drawing.Size(302, 19)
        Me.TxtHodnota.TabIndex = 3
        '
        'LblPrijemce
        '
        Appearance4.TextHAlignAsString = "Left"
        Me.LblPrijemce.Appearance = Appearance4
        Me.LblPrijemce.AutoTranslate = True
        Me.LblPrijemce.Location = New System.Drawing.Point(154, 8)
        Me.LblPrijemce.Name = "LblPrijemce"
        Me.LblPrijemce.Size = New System.Drawing.Size(302, 20)
        Me.LblPrijemce.TabIndex = 4
        '
        'LblDoprName
        '
        Appearance5.TextHAlignAsString = "Left"
        Me.LblDoprName.Appearance = Appearance5
        Me.LblDoprName.AutoTranslate = True
        Me.LblDoprName.Location = New System.Drawing.Point(154, 32)
        Me.LblDoprName.Name = "LblDoprName"
        Me.LblDoprName.Size = New System.Drawing.Size(302, 20)
        Me.LblDoprName.TabIndex = 5
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance6
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.Location = New System.Drawing.Point(274, 83)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 26
        Me.BtnOK.Tag = "<LS:131#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(370, 83)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 27
        Me.BtnStorno.Tag = "<LS:132#>"
        Me.BtnStorno.Text = "Storno"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        '
        'Add_Polozka_Fill_Panel
        '
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.LblDoprName)
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.LblPrijemce)
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.TxtHodnota)
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.LblInfoName)
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.Label2)
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.Label1)
        Me.Add_Polozka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Polozka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Polozka_Fill_Panel.Location = New System.Drawing.Point(4, 27)
        Me.Add_Polozka_Fill_Panel.Name = "Add_Polozka_Fill_Panel"
        Me.Add_Polozka_Fill_Panel.Size = New System.Drawing.Size(466, 118)
        Me.Add_Polozka_Fill_Panel.TabIndex = 0
        '
        '_Add_Polozka_Toolbars_Dock_Area_Left
        '
        Me._Add_Polozka_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Polozka_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Polozka_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Add_Polozka_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Polozka_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Add_Polozka_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Add_Polozka_Toolbars_Dock_Area_Left.Name = "_Add_Polozka_Toolbars_Dock_Area_Left"
        Me._Add_Polozka_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 118)
        Me._Add_Polozka_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_Polozka_Toolbars_Dock_Area_Right
        '
        Me._Add_Polozka_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Polozka_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Polozka_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Add_Polozka_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Polozka_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Add_Polozka_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(470, 27)
        Me._Add_Polozka_Toolbars_Dock_Area_Right.Name = "_Add_Polozka_Toolbars_Dock_Area_Right"
        Me._Add_Polozka_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 118)
        Me._Add_Polozka_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_Polozka_Toolbars_Dock_Area_Top
        '
        Me._Add_Polozka_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Polozka_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Polozka_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Add_Polozka_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Polozka_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Add_Polozka_Toolbars_Dock_Area_Top.Name = "_Add_Polozka_Toolbars_Dock_Area_Top"
        Me._Add_Polozka_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(474, 27)
        Me._Add_Polozka_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_Polozka_Toolbars_Dock_Area_Bottom
        '
        Me._Add_Polozka_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Polozka_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Polozka_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Add_Polozka_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Polozka_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Add_Polozka_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 145)
        Me._Add_Polozka_Toolbars_Dock_Area_Bottom.Name = "_Add_Polozka_Toolbars_Dock_Area_Bottom"
        Me._Add_Polozka_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(474, 4)
        Me._Add_Polozka_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Add_Polozka
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(474, 149)
        Me.Controls.Add(Me.Add_Polozka_Fill_Panel)
        Me.Controls.Add(Me._Add_Polozka_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Add_Polozka_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Add_Polozka_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Add_Polozka_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_Polozka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:127#>"
        Me.Text = "Položka nákladového listu..."
        CType(Me.TxtHodnota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_Polozka_Fill_Panel.ResumeLayout(False)
        Me.Add_Polozka_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
