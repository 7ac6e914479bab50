<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmZaverka
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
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
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.LblCaption = New Ixleza.Controls.ILabel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.FrmZaverka_Fill_Panel = New System.Windows.Forms.Panel
        Me._FrmZaverka_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmZaverka_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmZaverka_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmZaverka_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmZaverka_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.UltraLabel1)
        Me.Panel3.Controls.Add(Me.LblCaption)
        Me.Panel3.Controls.Add(Me.PictureBox2)
        Me.Panel3.Controls.Add(Me.UltraLabel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(654, 69)
        Me.Panel3.TabIndex = 351
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(82, 28)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(361, 38)
        Me.UltraLabel1.TabIndex = 348
        Me.UltraLabel1.Tag = "<LS:479#>"
        Me.UltraLabel1.Text = "Nástroj pro provedení účetní závěrky a navedení počátečních stavů účtů do nového o" & _
            "bdobí."
        '
        'LblCaption
        '
        Me.LblCaption.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblCaption.Location = New System.Drawing.Point(76, 0)
        Me.LblCaption.Name = "LblCaption"
        Me.LblCaption.Size = New System.Drawing.Size(578, 33)
        Me.LblCaption.TabIndex = 347
        Me.LblCaption.Tag = "<LS:478#>"
        Me.LblCaption.Text = "Provedení účetní závěrky"
        '
        'PictureBox2
        '
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox2.Image = Global.IxleZa.Ucto.My.Resources.Resources.PrinterBlue_48
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(76, 67)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 344
        Me.PictureBox2.TabStop = False
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 67)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(654, 2)
        Me.UltraLabel4.TabIndex = 342
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        '
        'FrmZaverka_Fill_Panel
        '
        Me.FrmZaverka_Fill_Panel.Controls.Add(Me.Panel3)
        Me.FrmZaverka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmZaverka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmZaverka_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.FrmZaverka_Fill_Panel.Name = "FrmZaverka_Fill_Panel"
        Me.FrmZaverka_Fill_Panel.Size = New System.Drawing.Size(654, 510)
        Me.FrmZaverka_Fill_Panel.TabIndex = 0
        '
        '_FrmZaverka_Toolbars_Dock_Area_Left
        '
        Me._FrmZaverka_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmZaverka_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmZaverka_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmZaverka_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmZaverka_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmZaverka_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FrmZaverka_Toolbars_Dock_Area_Left.Name = "_FrmZaverka_Toolbars_Dock_Area_Left"
        Me._FrmZaverka_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 510)
        Me._FrmZaverka_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmZaverka_Toolbars_Dock_Area_Right
        '
        Me._FrmZaverka_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmZaverka_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmZaverka_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmZaverka_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmZaverka_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmZaverka_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(658, 24)
        Me._FrmZaverka_Toolbars_Dock_Area_Right.Name = "_FrmZaverka_Toolbars_Dock_Area_Right"
        Me._FrmZaverka_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 510)
        Me._FrmZaverka_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmZaverka_Toolbars_Dock_Area_Top
        '
        Me._FrmZaverka_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmZaverka_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmZaverka_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmZaverka_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmZaverka_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmZaverka_Toolbars_Dock_Area_Top.Name = "_FrmZaverka_Toolbars_Dock_Area_Top"
        Me._FrmZaverka_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(662, 24)
        Me._FrmZaverka_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmZaverka_Toolbars_Dock_Area_Bottom
        '
        Me._FrmZaverka_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmZaverka_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmZaverka_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmZaverka_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmZaverka_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmZaverka_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 534)
        Me._FrmZaverka_Toolbars_Dock_Area_Bottom.Name = "_FrmZaverka_Toolbars_Dock_Area_Bottom"
        Me._FrmZaverka_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(662, 4)
        Me._FrmZaverka_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmZaverka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(662, 538)
        Me.Controls.Add(Me.FrmZaverka_Fill_Panel)
        Me.Controls.Add(Me._FrmZaverka_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmZaverka_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmZaverka_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmZaverka_Toolbars_Dock_Area_Bottom)
        Me.Name = "FrmZaverka"
        Me.Tag = "<LS:477#>"
        Me.Text = "Účetní závěrka"
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmZaverka_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents LblCaption As Ixleza.Controls.ILabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents FrmZaverka_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmZaverka_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmZaverka_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmZaverka_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmZaverka_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
