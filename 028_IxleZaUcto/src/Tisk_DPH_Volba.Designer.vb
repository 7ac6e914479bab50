<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tisk_DPH_Volba
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnPrint As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Tisk_DPH_Volba_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Tisk_DPH_Volba_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Tisk_DPH_Volba_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Tisk_DPH_Volba_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents DpH_Sestavy1 As IxleZa.Ucto.DPH_Sestavy

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tisk_DPH_Volba))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnPrint = New Ixleza.Controls.IStandardButton()
        Me.DpH_Sestavy1 = New IxleZa.Ucto.DPH_Sestavy()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnPrint)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 253)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(460, 40)
        Me.Panel1.TabIndex = 216
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(366, 7)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 282
        Me.BtnStorno.Tag = "<LS:252#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnPrint
        '
        Me.BtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnPrint.Appearance = Appearance1
        Me.BtnPrint.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnPrint.Location = New System.Drawing.Point(258, 7)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.ShowOutline = False
        Me.BtnPrint.Size = New System.Drawing.Size(104, 28)
        Me.BtnPrint.TabIndex = 281
        Me.BtnPrint.Tag = "<LS:251#>"
        Me.BtnPrint.Text = "Pokračovat"
        '
        'DpH_Sestavy1
        '
        Me.DpH_Sestavy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DpH_Sestavy1.Location = New System.Drawing.Point(4, 24)
        Me.DpH_Sestavy1.Name = "DpH_Sestavy1"
        Me.DpH_Sestavy1.Size = New System.Drawing.Size(460, 229)
        Me.DpH_Sestavy1.TabIndex = 217
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        '
        '_Tisk_DPH_Volba_Toolbars_Dock_Area_Left
        '
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Left.Name = "_Tisk_DPH_Volba_Toolbars_Dock_Area_Left"
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 269)
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Tisk_DPH_Volba_Toolbars_Dock_Area_Right
        '
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(464, 24)
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Right.Name = "_Tisk_DPH_Volba_Toolbars_Dock_Area_Right"
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 269)
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Tisk_DPH_Volba_Toolbars_Dock_Area_Top
        '
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Top.Name = "_Tisk_DPH_Volba_Toolbars_Dock_Area_Top"
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(468, 24)
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Tisk_DPH_Volba_Toolbars_Dock_Area_Bottom
        '
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 293)
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Bottom.Name = "_Tisk_DPH_Volba_Toolbars_Dock_Area_Bottom"
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(468, 4)
        Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Tisk_DPH_Volba
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(468, 297)
        Me.Controls.Add(Me.DpH_Sestavy1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Tisk_DPH_Volba_Toolbars_Dock_Area_Bottom)
        Me.MaximizeBox = False
        Me.Name = "Tisk_DPH_Volba"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:250#>"
        Me.Text = "Tisk sestav pro DPH"
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
