<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Nastaveni_Tiskopisu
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Nastaveni_Tiskopisu))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.cboTiskopis = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.btnSave = New Ixleza.Controls.IStandardButton()
        Me.btnCancel = New Ixleza.Controls.IStandardButton()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Nastaveni_Tiskopisu_Fill_Panel = New System.Windows.Forms.Panel()
        Me.chkTisk1ksStitku = New Ixleza.Controls.IStandardCheckBox()
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.cboTiskopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Nastaveni_Tiskopisu_Fill_Panel.SuspendLayout()
        CType(Me.chkTisk1ksStitku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(181, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:340#>"
        Me.Label1.Text = "Tiskopis pro tisk skladového štítku :"
        '
        'cboTiskopis
        '
        Me.cboTiskopis.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTiskopis.Location = New System.Drawing.Point(205, 17)
        Me.cboTiskopis.Name = "cboTiskopis"
        Me.cboTiskopis.Size = New System.Drawing.Size(277, 21)
        Me.cboTiskopis.TabIndex = 1
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnSave.Appearance = Appearance1
        Me.btnSave.Location = New System.Drawing.Point(323, 87)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.ShowOutline = False
        Me.btnSave.Size = New System.Drawing.Size(81, 33)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Tag = "<LS:342#>"
        Me.btnSave.Text = "Uložit "
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnCancel.Appearance = Appearance2
        Me.btnCancel.Location = New System.Drawing.Point(408, 87)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.ShowOutline = False
        Me.btnCancel.Size = New System.Drawing.Size(72, 33)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Tag = "<LS:343#>"
        Me.btnCancel.Text = "Storno"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'Nastaveni_Tiskopisu_Fill_Panel
        '
        Me.Nastaveni_Tiskopisu_Fill_Panel.Controls.Add(Me.chkTisk1ksStitku)
        Me.Nastaveni_Tiskopisu_Fill_Panel.Controls.Add(Me.btnCancel)
        Me.Nastaveni_Tiskopisu_Fill_Panel.Controls.Add(Me.btnSave)
        Me.Nastaveni_Tiskopisu_Fill_Panel.Controls.Add(Me.cboTiskopis)
        Me.Nastaveni_Tiskopisu_Fill_Panel.Controls.Add(Me.Label1)
        Me.Nastaveni_Tiskopisu_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Nastaveni_Tiskopisu_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Nastaveni_Tiskopisu_Fill_Panel.Location = New System.Drawing.Point(8, 31)
        Me.Nastaveni_Tiskopisu_Fill_Panel.Name = "Nastaveni_Tiskopisu_Fill_Panel"
        Me.Nastaveni_Tiskopisu_Fill_Panel.Size = New System.Drawing.Size(483, 138)
        Me.Nastaveni_Tiskopisu_Fill_Panel.TabIndex = 0
        '
        'chkTisk1ksStitku
        '
        Appearance3.TextHAlignAsString = "Left"
        Me.chkTisk1ksStitku.Appearance = Appearance3
        Me.chkTisk1ksStitku.Location = New System.Drawing.Point(205, 44)
        Me.chkTisk1ksStitku.Name = "chkTisk1ksStitku"
        Me.chkTisk1ksStitku.Size = New System.Drawing.Size(278, 48)
        Me.chkTisk1ksStitku.TabIndex = 336
        Me.chkTisk1ksStitku.Tag = "<LS:341#>"
        Me.chkTisk1ksStitku.Text = "Netisknout počet štítku dle dodaných kusů. Vytisknout pouze 1 ks skladového štítk" & _
    "u."
        '
        '_Nastaveni_Tiskopisu_Toolbars_Dock_Area_Left
        '
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 31)
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Left.Name = "_Nastaveni_Tiskopisu_Toolbars_Dock_Area_Left"
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 138)
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Nastaveni_Tiskopisu_Toolbars_Dock_Area_Right
        '
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(491, 31)
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Right.Name = "_Nastaveni_Tiskopisu_Toolbars_Dock_Area_Right"
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 138)
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Nastaveni_Tiskopisu_Toolbars_Dock_Area_Top
        '
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Top.Name = "_Nastaveni_Tiskopisu_Toolbars_Dock_Area_Top"
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(499, 31)
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Nastaveni_Tiskopisu_Toolbars_Dock_Area_Bottom
        '
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 169)
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Bottom.Name = "_Nastaveni_Tiskopisu_Toolbars_Dock_Area_Bottom"
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(499, 8)
        Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Nastaveni_Tiskopisu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(499, 177)
        Me.Controls.Add(Me.Nastaveni_Tiskopisu_Fill_Panel)
        Me.Controls.Add(Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Nastaveni_Tiskopisu_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Nastaveni_Tiskopisu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:339#>"
        Me.Text = "Nastavení výchozího tiskopisu k vybraným položkám"
        CType(Me.cboTiskopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Nastaveni_Tiskopisu_Fill_Panel.ResumeLayout(False)
        Me.Nastaveni_Tiskopisu_Fill_Panel.PerformLayout()
        CType(Me.chkTisk1ksStitku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents cboTiskopis As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnSave As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Nastaveni_Tiskopisu_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Nastaveni_Tiskopisu_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Nastaveni_Tiskopisu_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Nastaveni_Tiskopisu_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Nastaveni_Tiskopisu_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents chkTisk1ksStitku As Ixleza.Controls.IStandardCheckBox
End Class
