<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddRoot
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
    Friend WithEvents TxtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents TxtPopis As Ixleza.Controls.ITextEditor
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents CboTrida As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents TxtKod As Ixleza.Controls.ITextEditor
    Friend WithEvents ChkZruseno As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents txtTrida As System.Windows.Forms.TextBox
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents frmAddRoot_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _frmAddRoot_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmAddRoot_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmAddRoot_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmAddRoot_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents numKodTridy As System.Windows.Forms.NumericUpDown
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddRoot))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.ChkZruseno = New Ixleza.Controls.IStandardCheckBox
        Me.txtTrida = New System.Windows.Forms.TextBox
        Me.numKodTridy = New System.Windows.Forms.NumericUpDown
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.frmAddRoot_Fill_Panel = New System.Windows.Forms.Panel
        Me._frmAddRoot_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmAddRoot_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmAddRoot_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmAddRoot_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.numKodTridy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmAddRoot_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(290, 59)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 275
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(196, 59)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 274
        Me.BtnOK.Text = "Uložit"
        '
        'Label2
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance3
        Me.Label2.Location = New System.Drawing.Point(6, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 18)
        Me.Label2.TabIndex = 281
        Me.Label2.Text = "Třída směrnic :"
        '
        'Label3
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance4
        Me.Label3.Location = New System.Drawing.Point(6, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 20)
        Me.Label3.TabIndex = 282
        Me.Label3.Text = "Kód třídy :"
        '
        'ChkZruseno
        '
        Me.ChkZruseno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChkZruseno.Location = New System.Drawing.Point(4, 61)
        Me.ChkZruseno.Name = "ChkZruseno"
        Me.ChkZruseno.Size = New System.Drawing.Size(182, 16)
        Me.ChkZruseno.TabIndex = 285
        Me.ChkZruseno.Text = "Zrušená třída směrnic"
        '
        'txtTrida
        '
        Me.txtTrida.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTrida.Location = New System.Drawing.Point(128, 2)
        Me.txtTrida.Name = "txtTrida"
        Me.txtTrida.Size = New System.Drawing.Size(252, 20)
        Me.txtTrida.TabIndex = 286
        Me.txtTrida.Text = "txtTrida"
        '
        'numKodTridy
        '
        Me.numKodTridy.Location = New System.Drawing.Point(128, 24)
        Me.numKodTridy.Name = "numKodTridy"
        Me.numKodTridy.Size = New System.Drawing.Size(58, 20)
        Me.numKodTridy.TabIndex = 288
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedFixed
        '
        'frmAddRoot_Fill_Panel
        '
        Me.frmAddRoot_Fill_Panel.Controls.Add(Me.numKodTridy)
        Me.frmAddRoot_Fill_Panel.Controls.Add(Me.txtTrida)
        Me.frmAddRoot_Fill_Panel.Controls.Add(Me.ChkZruseno)
        Me.frmAddRoot_Fill_Panel.Controls.Add(Me.Label3)
        Me.frmAddRoot_Fill_Panel.Controls.Add(Me.Label2)
        Me.frmAddRoot_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.frmAddRoot_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.frmAddRoot_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmAddRoot_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmAddRoot_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.frmAddRoot_Fill_Panel.Name = "frmAddRoot_Fill_Panel"
        Me.frmAddRoot_Fill_Panel.Size = New System.Drawing.Size(384, 95)
        Me.frmAddRoot_Fill_Panel.TabIndex = 0
        '
        '_frmAddRoot_Toolbars_Dock_Area_Left
        '
        Me._frmAddRoot_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmAddRoot_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmAddRoot_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmAddRoot_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmAddRoot_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._frmAddRoot_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._frmAddRoot_Toolbars_Dock_Area_Left.Name = "_frmAddRoot_Toolbars_Dock_Area_Left"
        Me._frmAddRoot_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 95)
        Me._frmAddRoot_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmAddRoot_Toolbars_Dock_Area_Right
        '
        Me._frmAddRoot_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmAddRoot_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmAddRoot_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmAddRoot_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmAddRoot_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._frmAddRoot_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(388, 24)
        Me._frmAddRoot_Toolbars_Dock_Area_Right.Name = "_frmAddRoot_Toolbars_Dock_Area_Right"
        Me._frmAddRoot_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 95)
        Me._frmAddRoot_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmAddRoot_Toolbars_Dock_Area_Top
        '
        Me._frmAddRoot_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmAddRoot_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmAddRoot_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmAddRoot_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmAddRoot_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmAddRoot_Toolbars_Dock_Area_Top.Name = "_frmAddRoot_Toolbars_Dock_Area_Top"
        Me._frmAddRoot_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(392, 24)
        Me._frmAddRoot_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmAddRoot_Toolbars_Dock_Area_Bottom
        '
        Me._frmAddRoot_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmAddRoot_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmAddRoot_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmAddRoot_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmAddRoot_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._frmAddRoot_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 119)
        Me._frmAddRoot_Toolbars_Dock_Area_Bottom.Name = "_frmAddRoot_Toolbars_Dock_Area_Bottom"
        Me._frmAddRoot_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(392, 4)
        Me._frmAddRoot_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'frmAddRoot
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(392, 123)
        Me.Controls.Add(Me.frmAddRoot_Fill_Panel)
        Me.Controls.Add(Me._frmAddRoot_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmAddRoot_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmAddRoot_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frmAddRoot_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MinimumSize = New System.Drawing.Size(392, 118)
        Me.Name = "frmAddRoot"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Třídy firemních směrnic"
        CType(Me.numKodTridy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmAddRoot_Fill_Panel.ResumeLayout(False)
        Me.frmAddRoot_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
