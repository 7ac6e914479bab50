<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRodneCislo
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.frmRodneCislo_Fill_Panel = New System.Windows.Forms.Panel()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.tRodneCislo1 = New Ixleza.Controls.ITextEditor()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._frmRodneCislo_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmRodneCislo_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmRodneCislo_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmRodneCislo_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmRodneCislo_Fill_Panel.SuspendLayout()
        CType(Me.tRodneCislo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmRodneCislo_Fill_Panel
        '
        Me.frmRodneCislo_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.frmRodneCislo_Fill_Panel.Controls.Add(Me.Label5)
        Me.frmRodneCislo_Fill_Panel.Controls.Add(Me.tRodneCislo1)
        Me.frmRodneCislo_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.frmRodneCislo_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmRodneCislo_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmRodneCislo_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.frmRodneCislo_Fill_Panel.Name = "frmRodneCislo_Fill_Panel"
        Me.frmRodneCislo_Fill_Panel.Size = New System.Drawing.Size(280, 99)
        Me.InboxControlStyler1.SetStyleSettings(Me.frmRodneCislo_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.frmRodneCislo_Fill_Panel.TabIndex = 0
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(102, 63)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(82, 28)
        Me.BtnOK.TabIndex = 306
        Me.BtnOK.Text = "Uložit"
        '
        'Label5
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance2
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(25, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 18)
        Me.Label5.TabIndex = 308
        Me.Label5.Text = "Rodné číslo :"
        '
        'tRodneCislo1
        '
        Appearance1.TextHAlignAsString = "Center"
        Me.tRodneCislo1.Appearance = Appearance1
        Me.tRodneCislo1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.tRodneCislo1.Location = New System.Drawing.Point(103, 17)
        Me.tRodneCislo1.MaxLength = 10
        Me.tRodneCislo1.Name = "tRodneCislo1"
        Me.tRodneCislo1.ReadOnly = True
        Me.tRodneCislo1.Size = New System.Drawing.Size(169, 19)
        Me.tRodneCislo1.TabIndex = 305
        Me.tRodneCislo1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(190, 63)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 307
        Me.BtnStorno.Text = "Zavřít"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        '
        '_frmRodneCislo_Toolbars_Dock_Area_Left
        '
        Me._frmRodneCislo_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmRodneCislo_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmRodneCislo_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmRodneCislo_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmRodneCislo_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._frmRodneCislo_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._frmRodneCislo_Toolbars_Dock_Area_Left.Name = "_frmRodneCislo_Toolbars_Dock_Area_Left"
        Me._frmRodneCislo_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 99)
        Me._frmRodneCislo_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmRodneCislo_Toolbars_Dock_Area_Right
        '
        Me._frmRodneCislo_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmRodneCislo_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmRodneCislo_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmRodneCislo_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmRodneCislo_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._frmRodneCislo_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(284, 24)
        Me._frmRodneCislo_Toolbars_Dock_Area_Right.Name = "_frmRodneCislo_Toolbars_Dock_Area_Right"
        Me._frmRodneCislo_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 99)
        Me._frmRodneCislo_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmRodneCislo_Toolbars_Dock_Area_Top
        '
        Me._frmRodneCislo_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmRodneCislo_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmRodneCislo_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmRodneCislo_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmRodneCislo_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmRodneCislo_Toolbars_Dock_Area_Top.Name = "_frmRodneCislo_Toolbars_Dock_Area_Top"
        Me._frmRodneCislo_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(288, 24)
        Me._frmRodneCislo_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmRodneCislo_Toolbars_Dock_Area_Bottom
        '
        Me._frmRodneCislo_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmRodneCislo_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmRodneCislo_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmRodneCislo_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmRodneCislo_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._frmRodneCislo_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 123)
        Me._frmRodneCislo_Toolbars_Dock_Area_Bottom.Name = "_frmRodneCislo_Toolbars_Dock_Area_Bottom"
        Me._frmRodneCislo_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(288, 4)
        Me._frmRodneCislo_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'frmRodneCislo
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(288, 127)
        Me.Controls.Add(Me.frmRodneCislo_Fill_Panel)
        Me.Controls.Add(Me._frmRodneCislo_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmRodneCislo_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmRodneCislo_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frmRodneCislo_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRodneCislo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Text = "Rodné číslo"
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmRodneCislo_Fill_Panel.ResumeLayout(False)
        Me.frmRodneCislo_Fill_Panel.PerformLayout()
        CType(Me.tRodneCislo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents frmRodneCislo_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _frmRodneCislo_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmRodneCislo_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmRodneCislo_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmRodneCislo_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents tRodneCislo1 As Ixleza.Controls.ITextEditor
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
End Class
